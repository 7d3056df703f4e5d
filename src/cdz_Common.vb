' Shared module for a desktop banking-communication client: it holds the global settings, database
' connections and record layouts the program's forms use, plus the routines that drive one
' exchange with the bank. pfss_Syoki must run first: pfss_Syoki_A fills the folder, file-name and
' timing globals from the INI file named by vgs_IniFile, then pfss_Syoki_B opens vgo_DB on the
' main database and reads the login user. A send writes the F020 control record into vgs_Path with
' pffs_ShireiFile, and pffs_STSCHECK2 starts zengin.exe from that folder through RunExecWait. It
' then polls for bsc.sts and looks up its 8-character status in the CSステータス table. The rest are
' input checks, permission lookup, command-line switches, trace-log setup and string helpers for
' reports and EBCDIC hex text.
Imports System.IO
Imports System.Threading
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.AnsiUtils
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Module cdz_Common
    '-------------------------------------------------------------------------------
    '　機能：モジュール定数　定義
    '　備考：
    '-------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------
    '　機能：Win32 API　定義
    '　備考：
    '-------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------
    '　機能：ドライブ関連　定数定義
    '　備考：
    '-------------------------------------------------------------------------------
    Public Const DRIVE_REMOVABLE = 2    ' リムーバブルメディアが入れられているドライブ
    Public Const DRIVE_FIXED = 3        ' ハードディスクドライブ
    Public Const DRIVE_REMOTE = 4       ' ネットワークドライブ
    Public Const DRIVE_CDROM = 5        ' CD-ROMドライブ
    Public Const DRIVE_RAMDISK = 6      ' ラムディスク

    '-------------------------------------------------------------------------------
    '　機能：プロセス関連　定数定義
    '　備考：
    '-------------------------------------------------------------------------------
    Public Const INFINITE As Integer = &HFFFF
    Public Const CREATE_SUSPENDED As Integer = &H4
    Public Const DETACHED_PROCESS As Integer = &H8
    ''' <summary>
    ''' The only creation flag this module passes to CreateProcess: RunExecWait uses it so the
    ''' started program gets its own console window instead of sharing this process's.
    ''' </summary>
    Public Const CREATE_NEW_CONSOLE As Integer = &H10
    Public Const CREATE_NEW_PROCESS_GROUP As Integer = &H200
    Public Const NORMAL_PRIORITY_CLASS As Integer = &H20
    Public Const IDLE_PRIORITY_CLASS As Integer = &H40
    Public Const HIGH_PRIORITY_CLASS As Integer = &H80
    Public Const REALTIME_PRIORITY_CLASS As Integer = &H100

    ''' <summary>
    ''' Results of WaitForSingleObject tested in RunExecWait's polling loop: WAIT_FAILED ends the
    ''' wait with return code 91, and WAIT_OBJECT_0 means the child process has finished.
    ''' </summary>
    Public Const WAIT_FAILED As Integer = -1
    Public Const WAIT_OBJECT_0 As Integer = 0

    '-------------------------------------------------------------------------------
    '　機能：cdz_共通　データベースオブジェクト　定義
    '　備考：
    '-------------------------------------------------------------------------------
    Public vgo_KinyuDB As New Database
    Public vgo_MainDB As New Database
    Public vgo_ConstDB As New Database

    '-------------------------------------------------------------------------------
    '　機能：cdz_共通　定数定義
    '　備考：
    '-------------------------------------------------------------------------------
    '通信制御票コード
    Public Const cgs_SEQ_一括 As Integer = 1
    ''' <summary>
    ''' These codes, together with cgs_SEQ_一括 just above, are the values pffs_SeqGet accepts; each
    ''' one selects a single permission column of 暗証番号TBL, and any other value leaves the permission
    ''' string at its default.
    ''' </summary>
    Public Const cgs_SEQ_給賞 As Integer = 2
    Public Const cgs_SEQ_市税 As Integer = 3
    Public Const cgs_SEQ_法税 As Integer = 4
    Public Const cgs_SEQ_口振 As Integer = 5

    '-------------------------------------------------------------------------------
    '　機能：cdz_共通　グローバル変数定義
    '　備考：
    '　　　：（デフォルトスコープ：Public）
    '　　　：（すべての変数名に「vgs_」「vgo_」「vgp_」「vgc_」を付ける。）
    '-------------------------------------------------------------------------------
    Public vgs_FilePath As String                               '8.23 変更 #32
    Public vgs_ReportPath As String                             '8.23 変更 #32
    Public vgs_DBFilePath As String                             '8.23 変更 #32
    ''' <summary>
    ''' Full path of the main database, built by pfss_Syoki_A from vgs_DBFilePath and the [Files]
    ''' DBFileName entry; pfss_Syoki_B opens it and pfss_Print hands it to the report as its data
    ''' file.
    ''' </summary>
    Public vgs_DBName As String
    Public vgs_KinyuDBName As String
    Public vgs_MainDBName As String
    Public vgs_ConstDBName As String
    Public vgs_SIM_Center As Integer
    Public vgs_FReceiveFSendLeftFlag As Boolean                 'FileSaveの項目を保持しているか '12.02 add #1
    Public vgs_TuusinForm As Form                               '12.06 ADD (X)Void
    Public vgs_TuusinFLG As Integer                             '通信ＦＬＧ                     12.06 ADD (X)Void

    ''' <summary>
    ''' Created by pfss_Syoki_B; every query in this module goes through this object, so nothing
    ''' that reads the database works before pfss_Syoki has run.
    ''' </summary>
    Public vgo_DB As Database                                   '1.28 FORM移行時追加 .net
    ''' <summary>
    ''' Opened by pfss_Syoki_B on the same connection string as vgo_DB, giving a second, separate
    ''' connection to the same database file.
    ''' </summary>
    Public vgo_RirekiDB As Database                             '5.20 多重起動対応 履歴用のDB

    ''' <summary>
    ''' pfss_Syoki_B binds this command to vgo_DB's connection; pfss_Print replaces it with the
    ''' stored query that records the print time before each report.
    ''' </summary>
    Public vgo_QD As Command
    Public vgo_RS As Recordset                                  '1.28 FORM移行時追加 .net v
    Public vgs_RecCNT As Integer                                '1.28 FORM移行時追加 .net v
    ''' <summary>
    ''' Set by pffs_STSCHECK2 whenever the status is not all zeros: True only when characters 5 to 8
    ''' of the status are 0017, False for every other error code.
    ''' </summary>
    Public vgs_RK_Nothing As Boolean                            '2022/11/28  返戻原因名称の読込
    Public vgs_口座照会連続_Flg As Boolean                      '2023/06/26 名称変更

    Public vgs_口座照会連続_Cnt As Integer                      'FB-00282 口座照会連続電文機能対応 2024.04.16

    ''' <summary>
    ''' Written only by pffs_STSCHECK2 when a call starts, not by its 口座照会連続 variant.
    ''' </summary>
    Public vgs_Date As Date                                     '通信日付
    ''' <summary>
    ''' Also written only by pffs_STSCHECK2, from the same time value it stores in the record's
    ''' End_Time.
    ''' </summary>
    Public vgs_EndTime As String                                '通信終了時刻

    '共通DBへアクセス　----------------------------------------------
    Public vgs_UserID As String                                 '2003.03.28追加

    'INIファイル情報 define
    Public Const vgs_IniFile As String = "SMBCPBSF.ini"
    '-------------------------------------------------------------------------------
    '　機能：設定項目　取得・退避用　グローバル変数定義
    '　備考：
    '　　　：（すべての変数名に「vgs_」を付ける）
    '-------------------------------------------------------------------------------
    '共通情報設定項目
    Public vgs_Version As String
    ''' <summary>
    ''' Program folder: zengin.exe is started from here, bsc.sts is read from here and the F020
    ''' control file is written here.
    ''' </summary>
    Public vgs_Path As String

    'SECURITY関連
    Public vgs_SeqKengen As String
    ''' <summary>
    ''' Read from 共通TBL by pfss_Syoki_B.
    ''' </summary>
    Public vgs_SeqUmu As String
    '処理シーケンス
    '起動権限
    Public vgs_Sec_Sakusei As String
    Public vgs_Sec_Kakunin As String
    Public vgs_Sec_Soushin As String
    Public vgs_Sec_Syoukai As String
    Public vgs_Sec_Houkoku As String

    '1.24 Pcデータ用BOXの追加対応
    'BOXパス関連
    Public vgs_Box_LDBPath As String                        'ローカル利用の場合のPath
    ''' <summary>
    ''' Unlike vgs_Box_LDBPath, pfss_Syoki_A does not put the INI drive in front of this path.
    ''' </summary>
    Public vgs_Box_NDBPath As String                        'ネットワーク利用の場合のPath
    Public vgs_Box_IKATUNm As String                        '総振BOX名称
    Public vgs_Box_KYUYONm As String
    Public vgs_Box_KZFRINm As String
    Public vgs_Box_SICHONm As String
    Public vgs_Box_HJPRFNm As String
    Public vgs_Box_HJCTYNm As String
    Public vgs_Box_BOXRFNm As String

    '---------------------------------------------------------------
    'INI初期ファイル読込項目
    Public vgs_LanPath As String                                    'ﾗﾝﾁｬｰﾊﾟｽ                        	'2003.06.02追加
    ''' <summary>
    ''' Read from [Time] ClickTime by pfss_Syoki_A; a non-numeric entry becomes 0 through Val.
    ''' </summary>
    Public vgs_ClickTime As Integer		                            'ｸﾘｯｸ制御時間ﾐﾘｾｶﾝﾄﾞ単位          	'2003.06.02追加
    Public vgs_SyoukaiModemWait As Integer                          '照会応答待ち時間　ミリセカンド単位 '2007.05.14追加
    ''' <summary>
    ''' pfss_Syoki_A reads this and the next two values with the integer check, so a non-numeric INI
    ''' entry falls back to the default.
    ''' </summary>
    Public vgs_RunExeInterval As Integer                            'パソコンのスペック対応（RunExecWaitの待機間隔）'2007.09.14追加
    ''' <summary>
    ''' pffs_STSCHECK2 sleeps this many milliseconds between looks for bsc.sts and adds it to a
    ''' counter that stops at vgs_BscStsTimeOut; with the defaults 1000 and 10000 the file is looked
    ''' for ten times.
    ''' </summary>
    Public vgs_BscStsInterval As Integer                            '(通信ステータスチェック時間間隔)    '2017.03.13
    Public vgs_BscStsTimeOut As Integer                             '(通信ステータスチェック時間切れ)    '2017.03.17

    ''' <summary>
    ''' A single upper-case letter or digit taken from [Option] ApplicationID by pfss_Syoki_A,
    ''' otherwise "P"; pffs_ShireiFile writes it as the アプリID when scrambling applies.
    ''' </summary>
    Public vgs_ApplicationID As String
    '業務アプリケーションID
    Public vgs_ReUseWarn As Boolean                                                                     '一度入力した管理の項目をもう一度使用しようとした時確認するか

    '---------------------------------------------------------------
    'INIファイル　Test用
    Public vgs_SendTestFlg As Boolean                               '送信テスト機能 2005.04.12
    ''' <summary>
    ''' Built by pfss_Syoki_B from vgs_DBName for the ACE OLEDB provider and used for both vgo_DB
    ''' and vgo_RirekiDB.
    ''' </summary>
    Public connStr As String                                ' 接続文字列
    '---------------------------------------------------------------
    Public vgs_PreviewReport As Boolean

    '---------------------------------------------------------------
    'レイアウトファイル追加カラム押し込み用
    Public Structure COMM_JOHO
        ''' <summary>
        ''' In this module only Comm_Date, Start_Time and End_Time are filled, by pffs_STSCHECK2 and
        ''' its 口座照会連続 variant; the VBFixedString and MarshalAs attributes give the Char array
        ''' fields their fixed widths.
        ''' </summary>
        Dim Comm_Date As Date                   '通信日付
        <VBFixedString(20), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public Call_Num() As Char                  '相手機器電話番号
        Dim Start_Time As String                '通信開始時刻
        Dim End_Time As String                  '通信終了時刻
        <VBFixedString(14), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=14)> Public Center_Code1() As Char          '銀行センター確認コード
        <VBFixedString(14), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=14)> Public Center_Code2() As Char          '連動センター確認コード
        Dim Service_Code As Integer             'サービス・稼働コード
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public Cycle_Code() As Char            'サイクル・コード
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public Company_Code() As Char         '企業ユーザコード
        <VBFixedString(6), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)> Public Entry_Date() As Char             'データ登録年月日
        Dim Total_Kensu As Integer              '合計件数
        Dim Total_Money As Decimal              '合計金額
        <VBFixedString(14), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=14)> Public Comm_Result() As Char         '通信結果コード
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public Operater() As Char           '統括者名
        <VBFixedString(3), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Public Shiten_Code() As Char          '支 店 コ ー ド(法税)
        <VBFixedString(20), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public Shiten_Name() As Char         '支 店 名(法税)
        Dim Yokin_Syumoku As Integer            '預   金   種   目(法税)
        <VBFixedString(7), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=7)> Public Kouza_Num() As Char              '口 座 番 号(法税)
        Dim Shikibetsu_Num As Integer           '識   別   番   号(個税)
        '-------- パソコン情報 -------- 2007.09.06
        Dim Fsend_Path As String                'ファイル送信パス
        Dim Resive_Path As String               'ファイル受信パス                               2006.04.04
    End Structure

    '---------------------------------------------------------------
    '制御ファイル(F020)
    Public Structure F020
        ''' <summary>
        ''' pffs_ShireiFile reads these fields in layout order to build the F020 record; the Char
        ''' arrays carry text whose length decides its width in the record, and the Integer fields
        ''' are written as their last digit or as a zero-padded number.
        ''' </summary>
        Dim 通信タイプ As Integer
        <VBFixedString(14), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=14)> Public 相手確認コード() As Char
        <VBFixedString(14), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=14)> Public 当方確認コード() As Char
        <VBFixedString(12), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=12)> Public 年月日() As Char
        <VBFixedString(6), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)> Public 通信暗証() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public アプリID() As Char
        Dim モード As Integer
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public アプリケーションバージョン() As Char
        <VBFixedString(24), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=34)> Public 通信制御拡張エリア() As Char
        <VBFixedString(12), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=12)> Public 制御ファイル名() As Char
        Dim 送信暗証 As String
        Dim レコード長 As Integer
        <VBFixedString(34), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=34)> Public 補助情報() As Char
        <VBFixedString(14), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=14)> Public ファイル制御拡張エリア() As Char
        <VBFixedString(40), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=40)> Public 受信ファイル名() As Char
        <VBFixedString(40), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=40)> Public 送信ファイル名() As Char
        <VBFixedString(20), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public 電話番号() As Char
        Dim モデムタイプ As Integer
        Dim 圧縮有無 As Integer
        Dim 変換有無 As Integer
        <VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public ホスト側IPアドレス() As Char
        <VBFixedString(32), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=32)> Public ユーザーID() As Char
        <VBFixedString(32), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=32)> Public パスワード() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 連続受信可能回数() As Char
        Dim 通信中ダイアログ表示フラグ As Integer
        <VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public ミニサーバーIPアドレス() As Char
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public ミニサーバーポート番号() As Char
        <VBFixedString(80), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=80)> Public ミニサーバー受信ファイル名() As Char
        Dim ブロッキングサイズ As Integer
        Dim ダイヤル選択 As Integer
        Dim ポート番号 As Integer
    End Structure

    ''' <summary>
    ''' pffs_ShireiFile copies the date, both check codes, both padded file names and the record
    ''' length of each control record it writes into this shared copy.
    ''' </summary>
    Public WorkString As F020
    Public Const MAX_REC_NUMBER As Integer = 110
    Public Structure Densou_Data
        Dim Yokin_Name As String
        Dim Kouza_No As String
        Dim Shiten_Name As String
        Dim Shiten_Code As String
    End Structure
    Public Densou_JOHO() As Densou_Data

    Public Structure SECURITY_ATTRIBUTES
        Dim nLength As Integer
        Dim lpSecurityDescriptor As Integer
        Dim bInheritHandle As Boolean
    End Structure

    ''' <summary>
    ''' Win32 startup block: RunExecWait fills it with GetStartupInfo so the child starts with this
    ''' process's startup settings, then passes it to CreateProcess.
    ''' </summary>
    Public Structure STARTUPINFO
        Dim cb As Integer
        Dim lpReserved As Integer
        Dim lpDesktop As Integer
        Dim lpTitle As Integer
        Dim dwX As Integer
        Dim dwY As Integer
        Dim dwXSize As Integer
        Dim dwYSize As Integer
        Dim dwXCountChars As Integer
        Dim dwYCountChars As Integer
        Dim dwFillAttribute As Integer
        Dim dwFlags As Integer
        Dim wShowWindow As Integer
        Dim cbReserved2 As Integer
        Dim lpReserved2 As Byte
        Dim hStdInput As Integer
        Dim hStdOutput As Integer
        Dim hStdError As Integer
    End Structure

    ''' <summary>
    ''' Receives the child's process and thread handles and IDs from CreateProcess; RunExecWait
    ''' closes the thread handle at once and the process handle when it is done.
    ''' </summary>
    Public Structure PROCESS_INFORMATION
        Dim hProcess As Integer
        Dim hThread As Integer
        Dim dwProcessID As Integer
        Dim dwThreadID As Integer
    End Structure

    '==============================================================================
    '   機能:  テキストボックスの入力文字数をテキストの長さをチェックする関数
    '   引数:  KeyAscii    Integer   I   ：入力文字
    '          Wk_text     Object    I   ：テキストボックスを渡す
    '                                      たとえば Text1
    '          MaxLen      Integer   I   ：確認したいテキストボックスのテキスト長を渡す
    '   戻値: なし
    '==============================================================================
    Public Sub pfss_MaxLenChk(ByRef KeyAscii As Integer, ByRef Wk_text As Object, ByRef MaxLen As Integer)
        Dim KeyLen As Integer
        ' Backspace (8) is always allowed, so a full box can still be shortened.
        If KeyAscii = 8 Then
            'BSキー
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        Else
            ' A negative key code is counted as a double-byte character, so it adds one extra byte
            ' to the length test; any other key adds nothing extra.
            If KeyAscii < 0 Then
                KeyLen = 1  '漢字は２バイト文字
            End If
            ' Byte length of the text, minus the characters a keystroke would replace, plus the
            ' extra byte, is compared with MaxLen. With MaxLen 10 and 9 bytes entered, a
            ' single-byte key gives 9 and is allowed, while a double-byte key gives 10 and is
            ' rejected. Setting KeyAscii to 0 cancels the key for the caller because it is passed
            ' ByRef.
            If AnsiLenB(Wk_text.Text) - Wk_text.SelectionLength + KeyLen >= MaxLen Then
                Call Beep()
                KeyAscii = 0
            End If
        End If
    End Sub

    '---------------------------------------------------------------------------
    '　機能：子フォームを閉じるまで親フォームを無効にして表示する
    '　返値：なし
    '　引数：親フォーム、子フォーム
    '　備考：
    '---------------------------------------------------------------------------
    Public Sub pfns_showFormAsModal(ByRef parentForm As Form, ByRef childForm As Form)
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim enabledFlag As Boolean

        ' The parent's previous Enabled state is kept so it is restored as it was, rather than
        ' forced to True, when the child closes.
        enabledFlag = parentForm.Enabled
        parentForm.Enabled = False
        ' Show is not modal, so the loop below provides the blocking: the method does not return
        ' until the child is hidden or closed.
        childForm.Show()

        ' DoEvents keeps both forms painting and the child taking input while this method waits.
        Do
            Application.DoEvents()
        Loop While childForm.Visible

        ' Restored only after the child is no longer visible, so the parent cannot be used while
        ' the child is open.
        parentForm.Enabled = enabledFlag
        parentForm.Activate()

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub


    '==============================================================================
    '   機能： ＢＳＣ、ＣＳ間通信を行う
    '   引数： wComm : 通信制御情報
    '          wMsgCode : メッセージコード
    '   戻値： 0 … 通信成功     1 … 通信失敗
    '   備考: 
    '==============================================================================
    Public Function pffs_STSCHECK2(ByRef wComm As COMM_JOHO, ByRef wMsgCode As String) As Integer
        TraceLog.DebugLog(vgs_UserID, "開始")

        ' The status read from bsc.sts: characters 1 to 4 are matched to the error level and 5 to
        ' 8 to the error code of CSステータス, and "00000000" means success.
        Dim wSts As New VB6.FixedLengthString(8)
        Dim vwsCSS As New Command
        Dim vwrRS As New Recordset
        Dim res As Boolean
        Dim w_So As Integer
        Dim w_Rc As String
        Dim w_Buf As New VB6.FixedLengthString(50)
        Dim vbsCmdLin As String

        ' Stays "0000" when the call succeeds without a CSステータス lookup; otherwise it receives
        ' either the raw error code or the MSG番号 of the matching row.
        wMsgCode = "0000"
        Try
            Dim ret As Integer                                       'UPD.2004.05.26 ｺﾝﾊﾟｸｼｮﾝ時バグ修正

            ' 実行コマンドの設定                                      'UPD.2004.05.26 ｺﾝﾊﾟｸｼｮﾝ時バグ修正
            vbsCmdLin = vgs_Path & "zengin.exe"

            ' Start date and time are stamped into the caller's record, which is passed ByRef,
            ' before the program runs, so they also cover demonstration runs.
            wComm.Comm_Date = Today
            wComm.Start_Time = VB6.Support.Format(TimeOfDay, "hh:nn:ss")

            vgs_Date = wComm.Comm_Date   '2007.05.10追加（終了コマンドで経過日数を求めるため）
            '2005.06.28 BSCからの戻りを十分待つ必要があるため、通信前に確実にBSC.STSを削除しておく。
            '(前回削除されなかったのではなく、実行中止や強制解放により削除されなかった可能性もある)
            If File.Exists(vgs_Path & "BSC.STS") Then Kill(vgs_Path & "BSC.STS")

            ' With the /D switch on the command line nothing is started and no status is read; the
            ' method falls through to the success return.
            If pnfs_CommDemoSwitch() Then   '2006.07.28
                ' デモンストレーション処理
            Else
                ' True makes RunExecWait wait until zengin.exe has exited before bsc.sts is looked
                ' for.
                ret = RunExecWait(True, vbsCmdLin)                  'CHG 2007.09.14

                ' Only code 90, a failed process start, is handled here; codes 91 and 99 from
                ' RunExecWait still go on to wait for bsc.sts.
                If ret = 90 Then
                    MessageService.DispMsg(1054, "")
                    pffs_STSCHECK2 = 1                 '09.08.05
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Function
                End If
                '2005.06.28 BSC.STSが見つかるか、見つからないままタイムアウトするまで待つ。
                Dim wait As Integer

                ' Each round checks for the file first, then sleeps and counts. With interval 1000
                ' and timeout 10000, the tenth check happens after 9000 ms, the counter then
                ' reaches 10000 and the loop ends without another check.
                wait = 0
                Do
                    res = File.Exists(vgs_Path & "bsc.sts") = True
                    If res = True Then Exit Do
                    System.Windows.Forms.Application.DoEvents()
                    System.Threading.Thread.Sleep(vgs_BscStsInterval)
                    wait += vgs_BscStsInterval
                    If wait >= vgs_BscStsTimeOut Then Exit Do
                Loop
                ' No bsc.sts within the time limit counts as a failed exchange: message 1065 and a
                ' result of 1.
                If res = False Then
                    MessageService.DispMsg(1065, "")
                    pffs_STSCHECK2 = 1
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Function
                End If

                ' The file is closed in Finally, so a failing read still releases the file number
                ' before the outer Catch reports the error.
                w_So = FreeFile()
                FileOpen(w_So, vgs_Path & "bsc.sts", OpenMode.Binary)           '2005.06.28 名称変更
                Try
                    Input(w_So, w_Rc)
                Finally
                    FileClose(w_So)
                End Try

                ' Only the first 8 bytes of the text read are kept as the status; anything after
                ' them is ignored.
                wSts.Value = AnsiLeftB(w_Rc, 8)

            End If
            ' The end time is recorded on both the real and the demonstration path, before the
            ' status is judged.
            wComm.End_Time = VB6.Support.Format(TimeOfDay, "hh:nn:ss")
            vgs_EndTime = wComm.End_Time                '2007.05.15追加 #28予防

            If pnfs_CommDemoSwitch() Then   '2006.07.28
            Else
                ' An all-zero status needs no lookup and leads to the success return below.
                If wSts.Value <> "00000000" Then
                    Dim SQL As String

                    SQL = "SELECT DISTINCTROW "
                    SQL = SQL & "CSステータス.* "
                    SQL = SQL & "FROM CSステータス "
                    ' The 8-character status is split into a 4-character level and a 4-character
                    ' code, and single quotes are doubled before they are put into the query text.
                    SQL = SQL & "WHERE (((CSステータス.ｴﾗｰﾚﾍﾞﾙ)='" & Replace(Mid(wSts.Value, 1, 4), "'", "''") & "') AND ((CSステータス.ｴﾗｰｺｰﾄﾞ)='" & Replace(Mid(wSts.Value, 5, 4), "'", "''") & "'));"
                    vwrRS = vgo_DB.Execute(SQL)

                    ' Recorded before the lookup so the flag reflects error code 0017 even when no
                    ' CSステータス row matches.
                    If Mid(wSts.Value, 5, 4) = "0017" Then '2022/11/28  返戻原因名称の読込
                        vgs_RK_Nothing = True
                    Else
                        vgs_RK_Nothing = False  '多重起動　対策 2019/8/2
                    End If

                    ' A status missing from CSステータス is shown with its level and code, and its code
                    ' part is returned in wMsgCode.
                    If vwrRS.RecordCount = 0 Then
                        '通信中に表示する
                        MessageService.DispMsg(1066, Mid(wSts.Value, 1, 4), Mid(wSts.Value, 5, 4))
                        wMsgCode = Mid(wSts.Value, 5, 4)
                        pffs_STSCHECK2 = 1
                    Else
                        vwrRS.MoveFirst()
                        ' A matching row whose MSG番号 is "9000" counts as success; any other number
                        ' is shown through pfss_ErrMsg and the result is 1.
                        If vwrRS.Fields("MSG番号").Value = "9000" Then
                            pffs_STSCHECK2 = 0
                        Else

                            Call pfss_ErrMsg(vwrRS.Fields("MSG番号").Value)
                            pffs_STSCHECK2 = 1

                        End If
                        ' The MSG番号 is returned in both the success and failure cases of a matched
                        ' row.
                        wMsgCode = vwrRS.Fields("MSG番号").Value
                    End If
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Function
                End If
            End If
            ' Reached for an all-zero status and for every /D demonstration run.
            pffs_STSCHECK2 = 0
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function

        Catch ex As Exception
            ' Any exception, for example a failed database query or file read, is logged and
            ' shown, and the result is 1.
            TraceLog.ErrorLog(vgs_UserID, ex)
            MsgBox(ErrorToString() & " CODE = " & CStr(Err.Number), , "エラー(通信ｽﾃｰﾀｽﾁｪｯｸ)")
            pffs_STSCHECK2 = 1                               '09.08.05
        End Try
        TraceLog.DebugLog(vgs_UserID, "終了")
        Return pffs_STSCHECK2 '報告後追加 2004.08.16
    End Function
    '==============================================================================
    '   機能： ＢＳＣ、ＣＳ間通信を行う（口座照会連続）
    '   引数： wComm : 通信制御情報
    '          wMsgCode : メッセージコード
    '   戻値： 0 … 通信成功     1 … 通信失敗
    '   備考: 
    '==============================================================================
    Public Function pffs_STSCHECK2口座照会連続(ByRef wComm As COMM_JOHO, ByRef wMsgCode As String) As Integer
        TraceLog.DebugLog(vgs_UserID, "開始")

        ' Same steps as pffs_STSCHECK2, except that this variant does not set vgs_Date,
        ' vgs_EndTime or vgs_RK_Nothing and treats status 00130017 as success.
        Dim wSts As New VB6.FixedLengthString(8)
        Dim vwsCSS As New Command
        Dim vwrRS As New Recordset
        Dim res As Boolean
        Dim w_So As Integer
        Dim w_Rc As String
        Dim w_Buf As New VB6.FixedLengthString(50)
        Dim vbsCmdLin As String

        wMsgCode = "0000"
        Try
            Dim ret As Integer                                       'UPD.2004.05.26 ｺﾝﾊﾟｸｼｮﾝ時バグ修正

            ' 実行コマンドの設定                                      'UPD.2004.05.26 ｺﾝﾊﾟｸｼｮﾝ時バグ修正
            vbsCmdLin = vgs_Path & "zengin.exe"

            wComm.Comm_Date = Today
            wComm.Start_Time = VB6.Support.Format(TimeOfDay, "hh:nn:ss")

            '2005.06.28 BSCからの戻りを十分待つ必要があるため、通信前に確実にBSC.STSを削除しておく。
            '(前回削除されなかったのではなく、実行中止や強制解放により削除されなかった可能性もある)
            If File.Exists(vgs_Path & "BSC.STS") Then Kill(vgs_Path & "BSC.STS")

            If pnfs_CommDemoSwitch() Then   '2006.07.28
                ' デモンストレーション処理
            Else
                ret = RunExecWait(True, vbsCmdLin)                  'CHG 2007.09.14

                If ret = 90 Then
                    MessageService.DispMsg(1054, "")
                    pffs_STSCHECK2口座照会連続 = 1                 '09.08.05
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Function
                End If
                '2005.06.28 BSC.STSが見つかるか、見つからないままタイムアウトするまで待つ。
                Dim wait As Integer

                wait = 0
                Do
                    res = File.Exists(vgs_Path & "bsc.sts") = True
                    If res = True Then Exit Do
                    System.Windows.Forms.Application.DoEvents()
                    System.Threading.Thread.Sleep(vgs_BscStsInterval)
                    wait += vgs_BscStsInterval
                    If wait >= vgs_BscStsTimeOut Then Exit Do
                Loop
                If res = False Then
                    MessageService.DispMsg(1065, "")
                    pffs_STSCHECK2口座照会連続 = 1
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Function
                End If

                w_So = FreeFile()
                FileOpen(w_So, vgs_Path & "bsc.sts", OpenMode.Binary)           '2005.06.28 名称変更
                Try
                    Input(w_So, w_Rc)
                Finally
                    FileClose(w_So)
                End Try

                wSts.Value = AnsiLeftB(w_Rc, 8)

            End If
            wComm.End_Time = VB6.Support.Format(TimeOfDay, "hh:nn:ss")
            If pnfs_CommDemoSwitch() Then   '2006.07.28
            Else
                If wSts.Value <> "00000000" Then
                    Dim SQL As String

                    SQL = "SELECT DISTINCTROW "
                    SQL = SQL & "CSステータス.* "
                    SQL = SQL & "FROM CSステータス "
                    SQL = SQL & "WHERE (((CSステータス.ｴﾗｰﾚﾍﾞﾙ)='" & Replace(Mid(wSts.Value, 1, 4), "'", "''") & "') AND ((CSステータス.ｴﾗｰｺｰﾄﾞ)='" & Replace(Mid(wSts.Value, 5, 4), "'", "''") & "'));"
                    vwrRS = vgo_DB.Execute(SQL)

                    If vwrRS.RecordCount = 0 Then
                        '通信中に表示する
                        MessageService.DispMsg(1066, Mid(wSts.Value, 1, 4), Mid(wSts.Value, 5, 4))
                        wMsgCode = Mid(wSts.Value, 5, 4)
                        pffs_STSCHECK2口座照会連続 = 1
                    Else
                        vwrRS.MoveFirst()
                        If vwrRS.Fields("MSG番号").Value = "9000" Then
                            pffs_STSCHECK2口座照会連続 = 0
                        Else

                            ' Status 00130017 is taken as success even though its CSステータス row does
                            ' not carry MSG番号 9000; it also clears vgs_口座照会連続_Flg, and wMsgCode
                            ' still receives that row's MSG番号.
                            If wSts.Value = "00130017" Then
                                pffs_STSCHECK2口座照会連続 = 0
                                vgs_口座照会連続_Flg = False
                            Else

                                Call pfss_ErrMsg(vwrRS.Fields("MSG番号").Value)
                                pffs_STSCHECK2口座照会連続 = 1
                            End If
                        End If
                        wMsgCode = vwrRS.Fields("MSG番号").Value
                    End If
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Function
                End If
            End If
            ' As in pffs_STSCHECK2, reached for an all-zero status or a /D run.
            pffs_STSCHECK2口座照会連続 = 0
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            MsgBox(ErrorToString() & " CODE = " & CStr(Err.Number), , "エラー(通信ｽﾃｰﾀｽﾁｪｯｸ)")
            pffs_STSCHECK2口座照会連続 = 1                               '09.08.05
        End Try
        TraceLog.DebugLog(vgs_UserID, "終了")
        Return pffs_STSCHECK2口座照会連続 '報告後追加 2004.08.16
    End Function

    '2003.04.10 新規
    '
    '==============================================================================
    '   機能： 銀行センターコードのチェック
    '   引数： vro_BankCenterCD … 銀行センター確認コード
    '   戻値： True        … 対象センター
    '          False       … 対象外
    '   備考:
    '==============================================================================
    Public Function pffs_SoltezoCheck(ByRef vro_BankCenterCD As String) As Boolean
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim vrs_SQL As String
        Dim vro_RS As New Recordset

        ' Cleared on every call, so the test-send flag only stays True after a lookup that finds
        ' センター識別 6.
        vgs_SendTestFlg = False

        vrs_SQL = "SELECT DISTINCTROW "
        vrs_SQL = vrs_SQL & "通信情報TBL.銀行センター確認コード, "
        vrs_SQL = vrs_SQL & "通信情報TBL.使用通信モード, "
        vrs_SQL = vrs_SQL & "通信情報TBL.使用電話番号, "
        vrs_SQL = vrs_SQL & "通信情報TBL.データ圧縮機能有無, "
        vrs_SQL = vrs_SQL & "通信情報TBL.ホスト側ＩＰアドレス, "
        vrs_SQL = vrs_SQL & "通信情報TBL.ユーザーＩＤ, "
        vrs_SQL = vrs_SQL & "通信情報TBL.パスワード, "
        vrs_SQL = vrs_SQL & "通信情報TBL.センター識別, "
        vrs_SQL = vrs_SQL & "通信情報TBL.連続受信可能回数 "
        vrs_SQL = vrs_SQL & "From 通信情報TBL "
        ' The center code is matched exactly, with single quotes doubled.
        vrs_SQL = vrs_SQL & "WHERE (((通信情報TBL.銀行センター確認コード)='" & Replace(vro_BankCenterCD, "'", "''") & "'));"

        vro_RS = vgo_DB.Execute(vrs_SQL)

        ' An unknown center code shows message 1058 and returns False.
        If vro_RS.RecordCount = 0 Then
            MessageService.DispMsg(1058, "")
            pffs_SoltezoCheck = False
        Else
            'UPDATE.2004.06.29 ダミーTEST用をON/OFF制御---------------------------------------
            If vro_RS.Fields("センター識別").Value = "1" Or _
               vro_RS.Fields("センター識別").Value = "2" Or _
               vro_RS.Fields("センター識別").Value = "6" Then
                pffs_SoltezoCheck = True                             'TEST送信
                ' センター識別 1, 2 and 6 return True; only 6 also marks the send as a test, and every
                ' other value returns False.
                If vro_RS.Fields("センター識別").Value = "6" Then
                    vgs_SendTestFlg = True
                End If
            Else
                pffs_SoltezoCheck = False
            End If
        End If
        ' The recordset is closed on both the found and the not-found path.
        vro_RS.Close()
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    '==============================================================================
    '   機能：Test送信条件を確認する
    '   引数：
    '   戻値： True        … スクランブルなし
    '          False       … スクランブルあり
    '   備考:
    '==============================================================================
    Public Function pffs_TestSendModeCheck() As Boolean
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim rc As Integer
        Dim w_ScramMode As New VB6.FixedLengthString(2)

        ' The buffer size 2 leaves room for one character plus the terminator, and rc is the count
        ' actually copied. Scramble=0 gives rc 1 and "0", so the result is True; a missing key
        ' gives the default "1" and an empty value gives an empty string, both False.
        rc = GetPrivateProfileString("TEST", "Scramble", "1", w_ScramMode.Value, 2, vgs_IniFile)
        If Left(w_ScramMode.Value, rc) <> "0" Then
            pffs_TestSendModeCheck = False
        Else
            pffs_TestSendModeCheck = True
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    Public Function pffs_ShireiFile(ByRef wS As F020) As Integer
        '--------------------------------------------------------------
        '　機能：制御ファイルを出力する
        '　備考：
        '　返値：0 … 正常　1 … 異常
        '　引数：wS : F020(制御ファイル)構造体
        '--------------------------------------------------------------
        TraceLog.DebugLog(vgs_UserID, "開始")
        Try

            ' Set to 1 first so that an exception, caught below, leaves the failure value in
            ' place.
            pffs_ShireiFile = 1
            Const vbsFileID As String = "F020"

            Dim strShirei As String
            Dim stfFREE As Integer
            Dim w_OnOff As New VB6.FixedLengthString(2)
            ''Ｆ０２０ｆｉｌｅのデータを作成する
            '通信ﾀｲﾌﾟ 1+制御ﾎﾞﾄﾑ14桁+自方ﾎﾞﾄﾑ14桁+処理日付12桁+通信暗証6桁+ｱﾌﾟﾘID1
            ''制御ファイル----------------------------  通信タイプ
            strShirei = Right(wS.通信タイプ, 1)
            ''制御ファイル----------------------------  相手確認コード・当方確認コード
            strShirei += New String(wS.相手確認コード)
            strShirei += New String(wS.当方確認コード)
            ''制御ファイル----------------------------  処理日付12桁
            wS.年月日 = VB6.Support.Format(Now, "yymmddhhmmss") '処理日付
            strShirei += New String(wS.年月日)


            ''制御ファイル----------------------------   通信暗証
            strShirei += New String(wS.通信暗証)

            ''制御ファイル----------------------------   アプリケーションＩＤ
            If pffs_SoltezoCheck(wS.相手確認コード) Then  '2004.02.26
                ' アプリID is replaced only when the partner code is a listed center and INI [TEST]
                ' Scramble is not "0". Otherwise the caller's value is written. pffs_SoltezoCheck
                ' also resets vgs_SendTestFlg, and shows message 1058 when the code is unknown.
                Dim rc As Integer
                ' The same Scramble rule as pffs_TestSendModeCheck, read again here into its own
                ' buffer.
                rc = GetPrivateProfileString("TEST", "Scramble", "1", w_OnOff.Value, 2, vgs_IniFile)
                If Left(w_OnOff.Value, rc) <> "0" Then
                    ' vgs_ApplicationID was already limited to one letter or digit by
                    ' pfss_Syoki_A; it is used when set, otherwise "P".
                    If Len(vgs_ApplicationID) > 0 Then                   '2003.02.27
                        wS.アプリID = vgs_ApplicationID    '変更 2003.02.27
                    Else
                        wS.アプリID = "P"      '対象者：パソコンバンクより
                    End If
                End If
            End If

            strShirei += New String(wS.アプリID)

            ''制御ファイル----------------------------   モード
            strShirei += Right(wS.モード, 1)
            ' Thirty-four zero characters fill the area that follows the mode in the record.
            strShirei += New String("0"c, 34)
            ''制御ファイル----------------------------   制御ファイル名

            strShirei += New String(wS.制御ファイル名)

            ''制御ファイル----------------------------   送信暗証
            strShirei += wS.送信暗証
            ''制御ファイル----------------------------   レコード長
            strShirei += Right(VB6.Support.Format(wS.レコード長, "0000"), 4)


            ''制御ファイル----------------------------   補助情報
            strShirei += New String(wS.補助情報)

            ''制御ファイル----------------------------   ファイル制御拡張エリア
            Dim vbsFREE As String = New String("0"c, 28)
            ' A fixed run of 28 zeros is written here; the 14-character area field of wS is not
            ' used.
            strShirei += vbsFREE

            ''制御ファイル----------------------------   受信ファイル名
            wS.受信ファイル名 = New String(wS.受信ファイル名) & New String(" "c, 40 - Len(New String(wS.受信ファイル名)))
            strShirei += New String(wS.受信ファイル名)

            ''制御ファイル----------------------------   送信ファイル名
            wS.送信ファイル名 = New String(wS.送信ファイル名) & New String(" "c, 40 - Len(New String(wS.送信ファイル名)))
            strShirei += New String(wS.送信ファイル名)

            ''制御ファイル----------------------------   相手機器区分(0:PC,1:大型機, 2:その他）
            strShirei += "1"

            ''制御ファイル----------------------------   電話番号
            wS.電話番号 = Left(New String(wS.電話番号), 20) 'UPD 2007.09.06
            wS.電話番号 = New String(wS.電話番号) & New String(" "c, 20 - Len(New String(wS.電話番号)))
            strShirei += New String(wS.電話番号)

            ''制御ファイル----------------------------   使用機種
            strShirei += "3"

            ''制御ファイル----------------------------   ＯＰ(ダイアル選択可)
            strShirei += "1"

            ''制御ファイル----------------------------   データ圧縮有無
            strShirei += Right(wS.圧縮有無, 1)

            ''制御ファイル---------    変換有無/ホスト側IPアドレス/ユーザーID/パスワード '変更 2003.10.01
            strShirei += Right(wS.変換有無, 1)
            ' For any modem type other than 3 the IP address, user ID and password are cleared, so
            ' those fields are written as spaces only.
            If wS.モデムタイプ <> "3" Then                '変更 2004.03.09
                wS.ホスト側IPアドレス = ""
                wS.ユーザーID = ""
                wS.パスワード = ""
            End If
            ' Each of the three is padded with spaces to 15, 32 and 32 characters; a longer value
            ' throws here just as the file names do.
            wS.ホスト側IPアドレス = New String(wS.ホスト側IPアドレス) & New String(" "c, 15 - Len(New String(wS.ホスト側IPアドレス)))
            wS.ユーザーID = New String(wS.ユーザーID) & New String(" "c, 32 - Len(New String(wS.ユーザーID)))
            wS.パスワード = New String(wS.パスワード) & New String(" "c, 32 - Len(New String(wS.パスワード)))
            strShirei += New String(wS.ホスト側IPアドレス)
            strShirei += New String(wS.ユーザーID)
            strShirei += New String(wS.パスワード)

            ''制御ファイル----------------------------   ダイアルアップ時ONOFFフラグ
            strShirei += "1"


            ''制御ファイル----------------------------   連続受信可能回数
            strShirei += New String(wS.連続受信可能回数)

            ''制御ファイル----------------------------   ブロッキングサイズ
            strShirei += Format(wS.ブロッキングサイズ, "0000")

            ''制御ファイル----------------------------   アプリケーションバージョン LV3 #428
            Dim vbsVersion As String
            Dim vbsLen As Integer
            vbsLen = Len(vgs_Version)           '変更 2003.02.27
            ' vgs_Version from the INI file takes priority over the version in wS.
            ' pffs_ChangeEbcdic returns 20 hex characters, or an empty string when a character is
            ' not in its table or the text is over 10 bytes, in which case nothing is added here.
            If vbsLen > 0 Then
                vbsVersion = pffs_ChangeEbcdic(vgs_Version, 20)     '変更 2003.02.27
            Else
                vbsVersion = pffs_ChangeEbcdic(wS.アプリケーションバージョン, 20)
            End If
            strShirei += vbsVersion

            ''制御ファイル----------------------------　通信制御拡張エリア
            Dim vbsFREE3 As String
            ' The communication extension area is padded with "0" characters to 48; a longer value
            ' throws and ends in the Catch.
            vbsFREE3 = New String(wS.通信制御拡張エリア) & New String("0"c, 48 - Len(New String(wS.通信制御拡張エリア)))
            strShirei += vbsFREE3

            'UPDATE.2003.04.23
            'Ｆ２０ファイルを通信エリアに保存
            WorkString.年月日 = wS.年月日
            WorkString.相手確認コード = wS.相手確認コード
            WorkString.当方確認コード = wS.当方確認コード
            WorkString.受信ファイル名 = wS.受信ファイル名
            WorkString.送信ファイル名 = wS.送信ファイル名
            WorkString.レコード長 = wS.レコード長

            stfFREE = FreeFile()
            ' OpenMode.Output replaces any earlier F020 in vgs_Path, and Print ends the record
            ' with a line break.
            FileOpen(stfFREE, vgs_Path & vbsFileID, OpenMode.Output)
            Print(stfFREE, strShirei)
            FileClose(stfFREE)
            pffs_ShireiFile = 0
            TraceLog.DebugLog(vgs_UserID, "終了")
        Catch ex As Exception
            ' The error is only logged; the caller sees it through the result of 1 set at the
            ' start.
            TraceLog.ErrorLog(vgs_UserID, ex)
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End Try
    End Function
    '==============================================================================
    '   機能：エラーメッセージを表示する
    '   引数：vro_ErrCD        … エラーメッセージコード
    '   戻値： なし
    '   備考:
    '==============================================================================
    Public Sub pfss_ErrMsg(ByRef vro_ErrCD As Short)
        Dim vrs_Ret As Integer
        ' The message code arrives as Short, so callers passing MSG番号 text rely on implicit
        ' conversion to a number; the button the user presses is not used.
        vrs_Ret = MessageService.DispMsg(vro_ErrCD, MsgBoxStyle.Exclamation, 0, 0, "")
    End Sub

    '==============================================================================
    '   機能：レポート印刷サブルーチン
    '   引数：     vro_frmACT          … フォーム名称
    '              vrs_ReportName      … 印刷する帳票（「BMH260R.DSR」など）
    '              vrs_para            … レポート印刷の選択条件
    '   戻値： なし
    '   備考:
    '==============================================================================
    Public Sub pfss_Print(ByRef vro_frmACT As Object, ByRef vrs_ReportName As String, ByRef vrs_para As String)
        TraceLog.DebugLog(vgs_UserID, "開始")
        ' The print-time query runs before the report is set up, so each print updates the stored
        ' output time first.
        vgo_QD = vgo_DB.ViewsCommand("Q_Print_U帳票出力時刻")                '1.2003.04.01
        vgo_QD.Execute()                                                                        '1.2003.04.01
        ' The report control is reached late-bound through the form object; the form passed in
        ' must have a control named ocry_Print.
        vro_frmACT.ocry_Print.DataFiles(0) = vgs_DBName
        vro_frmACT.ocry_Print.ReportFileName = vgs_ReportPath & vrs_ReportName
        If IsDBNull(vrs_para) Then
        Else
            ' The selection formula is set only when vrs_para is not DBNull; otherwise the formula
            ' already on the control stays.
            vro_frmACT.ocry_Print.SelectionFormula = vrs_para
        End If
        ' Setting Action to 1 starts the print with the settings made above.
        vro_frmACT.ocry_Print.Action = 1
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '==============================================================================
    '   機能：メッセージフォームのアンロード サブルーチン
    '   引数：
    '   戻値： なし
    '   備考:
    '==============================================================================
    Public Sub pfss_UnloadMSG()
        ' Shows message 3000 through the common error-message routine.
        Call pfss_ErrMsg(3000)
    End Sub
    '==============================================================================
    '   機能：アクティブフォームのアンロード サブルーチン
    '   引数：
    '   戻値： なし
    '   備考:
    '==============================================================================
    Public Sub pfss_UnloadForm()
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim i As Integer

        For i = Application.OpenForms.Count - 1 To 0 Step -1
        Next

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '==============================================================================
    '   機能：SQL文実行  サブルーチン
    '   引数：     vrs_SQL          … SQL文
    '              Errorはサブルーチン内処理
    '   戻値： なし
    '   備考:
    '==============================================================================
    Public Sub pfss_DBExec(ByRef vrs_SQL As String)

        On Error GoTo DBError

        ' Any error here jumps to DBError; the caller gets no result back, so a failure is visible
        ' only through the log and the message box.
        vgo_DB.ExecuteNonQuery(vrs_SQL, True)

COMMIT:
        Exit Sub

        '===============================================================================
        ' エラー時の処理
        '===============================================================================
DBError:
        ' Errors 3024 and 3078 log and show a message. Error 3051 shows a message and returns. Any
        ' other error number logs, shows its description and returns.
        Select Case Err.Number

            ' Cases 3024, 3078 and the default resume at CHANCEL, which writes the end trace; case
            ' 3051 resumes at COMMIT and leaves without it.
            Case 3024                       ' データベースを開くことができません。
                TraceLog.ErrorLog(vgs_UserID, Err.Description)
                MsgBox("データベースを開くことができません。", vbExclamation)
                Resume CHANCEL

            Case 3078                       ' テーブルを開くことができません。

                TraceLog.ErrorLog(vgs_UserID, Err.Description)
                MsgBox("テーブルを開くことができません。", vbExclamation)
                Resume CHANCEL

            Case 3051    ' テーブルを編集できません。
                TraceLog.ErrorLog(vgs_UserID, Err.Description)
                MsgBox("テーブルを編集できません。", vbExclamation)
                Resume COMMIT

            Case Else
                TraceLog.ErrorLog(vgs_UserID, Err.Description)
                MsgBox(Err.Description, vbExclamation)
                Resume CHANCEL

        End Select

        Exit Sub

        '===============================================================================
        ' 中止時の処理
        '===============================================================================
CHANCEL:
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    '==============================================================================
    '   機能：フォームセンタリング処理　サブルーチン
    '   引数：     vro_frmACT          … フォーム名称
    '   戻値： なし
    '   備考:
    '==============================================================================
    Public Sub pfss_Centering(ByRef vro_frmACT As Form)
        ' Converting to twips and back keeps the arithmetic of centering on the primary screen: a
        ' 1920-pixel screen and an 800-pixel form give a left edge of 560, and the top is found
        ' the same way from the heights.
        vro_frmACT.Left = VB6.Support.TwipsToPixelsX((VB6.Support.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) / 2) - (VB6.Support.PixelsToTwipsX(vro_frmACT.Width) / 2))
        vro_frmACT.Top = VB6.Support.TwipsToPixelsY((VB6.Support.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) / 2) - (VB6.Support.PixelsToTwipsY(vro_frmACT.Height) / 2))
    End Sub
    '==============================================================================
    '   機能：初期処理　サブルーチン
    '   引数：
    '   戻値： なし
    '   備考:
    '==============================================================================
    Public Sub pfss_Syoki()
        TraceLog.DebugLog(vgs_UserID, "開始")
        ' The argument string must be at least 12 bytes long; shorter means the program was not
        ' started from the menu, and End stops the whole process right after the message.
        If AnsiLenB(Interaction.Command()) < 12 Then
            MsgBox("メニューから起動してください。", MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "パソコンバンクサービス（国内版）")
            TraceLog.DebugLog(vgs_UserID, "終了")
            End
        End If
        ' A must run before B: A builds vgs_DBName, which B needs to open the database, and
        ' vgs_UserID stays unset until B has read it.
        Call pfss_Syoki_A()
        Call pfss_Syoki_B()
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    Public Sub pfss_Syoki_A()
        Dim vrs_AppPath As String                           '実行ファイルのパス
        Dim vrs_DFile As String                             'iniファイル格納　ドライブ 2005.09.08
        Dim vrs_DBPath_ini As String
        Dim vrs_DBPath As String                            '1.01追加
        Dim vrs_System_DB As String
        TraceLog.DebugLog(vgs_UserID, "開始")

        ' The /V switch is read before anything else, so preview mode is known before paths and
        ' databases are set up.
        pnfs_PreviewReport()

        ' パス情報の設定
        vrs_AppPath = My.Application.Info.DirectoryPath

        ' A trailing backslash is added so the folder names below can be appended directly.
        If Right(vrs_AppPath, 1) <> "\" Then
            vrs_AppPath = vrs_AppPath & "\"
        End If
        ' The first two characters are the drive, for example "C:". For an application in
        ' C:\FBWIN\, vrs_DBPath becomes \FBWIN\, so with no INI entries vgs_Path becomes
        ' C:\FBWIN\SYSTEMS\.
        vrs_DFile = Left(vrs_AppPath, 2)         'ini取得用　2005.09.08
        'iniは先頭２バイトを削除しないまま読み込む　2005.09.08
        vrs_DBPath = Microsoft.VisualBasic.Right(vrs_AppPath, Len(vrs_AppPath) - 2)   '1.01追加

        'VERSION情報
        vgs_Version = pnfs_iniFileInfGet("Version", "Version", "", vgs_IniFile)

        'DRIVE
        vrs_DBPath_ini = pnfs_iniFileInfGet("Drive", "Drive", vrs_DFile, vgs_IniFile)

        'システムDB
        vgs_DBFilePath = vrs_DBPath_ini & pnfs_iniFileInfGet("Path", "DBPath", vrs_DBPath & "DATA\", vgs_IniFile) '2003.04.01
        vgs_FilePath = vrs_DBPath_ini & pnfs_iniFileInfGet("Path", "FilesPath", vrs_DBPath & "FILES\", vgs_IniFile) '2003.04.01
        vgs_ReportPath = vrs_DBPath_ini & pnfs_iniFileInfGet("Path", "ReportPath", vrs_DBPath & "REPORTS\", vgs_IniFile) '2003.04.01
        vgs_Path = vrs_DBPath_ini & pnfs_iniFileInfGet("Path", "ProgramPath", vrs_DBPath & "SYSTEMS\", vgs_IniFile) '2003.04.01
        vgs_LanPath = vrs_DBPath_ini & pnfs_iniFileInfGet("Path", "LaunchPath", vrs_DBPath & "LAUNCHER\", vgs_IniFile) '2003.06.02
        'DBファイル 2003.03.26
        vgs_DBName = vgs_DBFilePath & pnfs_iniFileInfGet("Files", "DBFileName", "MSWIN.accdb", vgs_IniFile)        '2003.04.01
        vgs_MainDBName = vgs_DBFilePath & pnfs_iniFileInfGet("Files", "DBMAFileName", "MSメイン.accdb", vgs_IniFile)
        vgs_ConstDBName = vgs_DBFilePath & pnfs_iniFileInfGet("Files", "DBSTFileName", "MSコンスタント.accdb", vgs_IniFile)
        vrs_System_DB = vgs_DBFilePath & pnfs_iniFileInfGet("Files", "MDWFileName", "MSWINSYS.MDW", vgs_IniFile)    '2003.04.01

        'BOX
        vgs_Box_LDBPath = vrs_DBPath_ini & pnfs_iniFileInfGet("BOX", "LocalDBPath", vrs_DBPath & "DATA\", vgs_IniFile)
        vgs_Box_NDBPath = pnfs_iniFileInfGet("BOX", "NetworkDBPath", "\FBWIN\DATA\", vgs_IniFile)
        vgs_Box_IKATUNm = pnfs_iniFileInfGet("BOX", "FBWIKATU", "BOX総振.accdb", vgs_IniFile)
        vgs_Box_KYUYONm = pnfs_iniFileInfGet("BOX", "FBWKYUYO", "BOX給賞.accdb", vgs_IniFile)
        vgs_Box_KZFRINm = pnfs_iniFileInfGet("BOX", "FBWKZFRI", "BOX口振.accdb", vgs_IniFile)
        vgs_Box_SICHONm = pnfs_iniFileInfGet("BOX", "FBWSICHO", "BOX個税.accdb", vgs_IniFile)
        vgs_Box_HJPRFNm = pnfs_iniFileInfGet("BOX", "FBWHJPRF", "BOX法都.accdb", vgs_IniFile)
        vgs_Box_HJCTYNm = pnfs_iniFileInfGet("BOX", "FBWHJCTY", "BOX法市.accdb", vgs_IniFile)
        vgs_Box_BOXRFNm = pnfs_iniFileInfGet("BOX", "FBWBOXRF", "BOXWORK.accdb", vgs_IniFile)

        ' Val turns a non-numeric entry into 0, so ClickTime and SyoukaiModemWait take 0 instead
        ' of their defaults when the entry is not a number.
        vgs_ClickTime = CInt(Val(pnfs_iniFileInfGet("Time", "ClickTime", "500", vgs_IniFile)))                             '1.2003.03.27追加
        vgs_SyoukaiModemWait = CInt(Val(pnfs_iniFileInfGet("Time", "SyoukaiModemWait", "1000", vgs_IniFile)))              '1.2003.03.27追加

        'ADD-START 2007.09.14
        vgs_RunExeInterval = CInt(Val(pnfs_iniFileInfGet("Time", "RunExeInterval", "500", vgs_IniFile, 1)))     'run_exe interval
        vgs_BscStsInterval = CInt(Val(pnfs_iniFileInfGet("Time", "BscStsInterval", "1000", vgs_IniFile, 1)))     'bsc.sts wait interval
        vgs_BscStsTimeOut = CInt(Val(pnfs_iniFileInfGet("Time", "BscStsTimeOut", "10000", vgs_IniFile, 1)))     'bsc.sts time out
        'ADD-END 2007.09.14

        Const cgs_ReUseWarn As String = "0"
        Const cgs_ApplicationID As String = "P"
        Const cgs_FileSave As String = "0"

        Dim vrs_ReUseWarn As String
        vrs_ReUseWarn = pnfs_iniFileInfGet("Option", "ReUseWarn", cgs_ReUseWarn, vgs_IniFile)        '2003.03.27追加
        ' Any value other than "0", including text that is not a number, turns the warning on.
        vgs_ReUseWarn = IIf(vrs_ReUseWarn = cgs_ReUseWarn, False, True)

        '2003.02.27 change start
        Dim vrs_ApplicationID As String
        Dim vrs_ApplicationID_1stbyte As String
        vrs_ApplicationID = pnfs_iniFileInfGet("Option", "ApplicationID", cgs_ApplicationID, vgs_IniFile)                    '2003.03.27追加
        vrs_ApplicationID_1stbyte = Left(vrs_ApplicationID, 1)
        ' Only the first character is kept, and it must be an upper-case letter or digit; "abc"
        ' gives "a", which fails the case-sensitive search, so the ID falls back to "P".
        If InStr(1, "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", vrs_ApplicationID_1stbyte) <> 0 Then
            vgs_ApplicationID = vrs_ApplicationID_1stbyte
        Else
            vgs_ApplicationID = cgs_ApplicationID
        End If
        '2003.02.27 change end

        'FILE SAVE
        Dim vrs_FileSave As String
        vrs_FileSave = pnfs_iniFileInfGet("Test", "FileSave", cgs_FileSave, vgs_IniFile)
        ' As with ReUseWarn, any value other than "0" sets the flag.
        vgs_FReceiveFSendLeftFlag = IIf(vrs_FileSave = cgs_FileSave, False, True)          '12.02 add #1

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub


    Public Sub pfss_Syoki_B()
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim vrs_SQL As String                       '2003.03.13

        'ﾕｰｻﾞｰＩＤ・ＰＷを取得 '2003.02.26
        connStr = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
        "Data Source=" & vgs_DBName & ";" & _
        "Jet OLEDB:Database Password=<DB_PASSWORD>;"             'ファイルパスとパスワードの設定
        'Database再接続------------------------------------------------------------------------------
        vgo_DB = New Database(connStr)               ''2003.03.12 DBオブジェクト生成
        vgo_RirekiDB = New Database(connStr)         '履歴用のDB                                       '5.20 多重起動対応
        vgo_QD = New Command                 ''2003.03.12
        vgo_QD.Connection = vgo_DB.Connection         ''2003.03.12
        '------------------------------------------------------------------------------------------
        Dim vRs As New Recordset

        vrs_SQL = " SELECT "
        vrs_SQL = vrs_SQL & "  ログインユーザＩＤ "
        vrs_SQL = vrs_SQL & ", セキュリティー使用有無 "    'UPDATE.2002.06.03 ADD
        vrs_SQL = vrs_SQL & "FROM 共通TBL "

        ' The login user and security setting are taken from the first row of 共通TBL.
        vRs = vgo_DB.Execute(vrs_SQL)

        ' A null user becomes an empty string, so the trace calls that follow never receive a
        ' DBNull user.
        vgs_UserID = IIf(IsDBNull(vRs.Fields("ログインユーザID").Value), "", vRs.Fields("ログインユーザID").Value)


        vgs_SeqUmu = vRs.Fields("セキュリティー使用有無").Value           'UPDATE.2002.06.03 ADD

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    Private Function pnfs_iniFileInfGet(ByVal vvs_AppName As String, ByVal vvs_KeyName As String, ByVal vvs_DefVal As String, ByVal vvs_iniFileName As String, Optional ByRef vrs_DefInt As Integer = 0) As String
        Dim vrs_ReturnText As New VB6.FixedLengthString(256)
        Dim vrs_RetCode As Integer
        Dim vrs_DummyInt As Integer
        Dim vro_RetData As String

        pnfs_iniFileInfGet = ""

        ' 取得処理
        vrs_RetCode = GetPrivateProfileString(vvs_AppName, vvs_KeyName, vvs_DefVal, vrs_ReturnText.Value, 255, vvs_iniFileName)

        ' When the integer check is requested, the whole buffer is converted to Integer only to
        ' test it; a failed conversion jumps to NOTINT and the default text is returned instead.
        If vrs_DefInt <> 0 Then       'UPDATE.2003.03.19 戻り時、整数型以外は例外処理を発生させる為

            '整数チェック
            On Error GoTo NOTINT
            vrs_DummyInt = vrs_ReturnText.Value

        End If
        On Error GoTo 0
        ' The API's count is passed as a byte count to AnsiLeftB, so the result is the value
        ' without the buffer padding.
        vro_RetData = AnsiLeftB(vrs_ReturnText.Value, vrs_RetCode)
        Return vro_RetData
        '-------------------------------------------------------------------------------


NOTINT:                  ' エラー時のジャンプ先
        Err.Clear()
        vro_RetData = vvs_DefVal
        pnfs_iniFileInfGet = vro_RetData
        TraceLog.ErrorLog(vgs_UserID, Err.Description)

    End Function
    '使用権限CHK 1.09　追加 ------------------------------------------------
    '使用権限テーブルチェック
    '2003.05.06 修正
    Public Sub pffs_SeqGet(ByRef vms_Gyomu As Integer)
        '==============================================================================
        'MEMO: １・ユーザーIDより暗証番号テーブルの権限を呼び出し
        '　　　２・対象業務の権限を取得
        '==============================================================================

        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim vrs_SQL As String
        Dim vro_RS As New Recordset

        ' This default stays in place when the user has no row in 暗証番号TBL or the business code is
        ' not one of the five constants.
        vgs_SeqKengen = "0000000000"

        vrs_SQL = " SELECT DISTINCTROW"
        vrs_SQL = vrs_SQL & " 総合振込権限,"
        vrs_SQL = vrs_SQL & " 給与賞与振込権限,"
        vrs_SQL = vrs_SQL & " 個人地方税権限,"
        vrs_SQL = vrs_SQL & " 法人地方税権限,"
        vrs_SQL = vrs_SQL & " 口座振替請求権限"
        vrs_SQL = vrs_SQL & " FROM 暗証番号TBL"
        ' The current vgs_UserID selects the row, with single quotes doubled; only the first row
        ' found is read.
        vrs_SQL = vrs_SQL & " where " & "ユーザーＩＤ = '" & Replace(vgs_UserID, "'", "''") & "'"
        vro_RS = vgo_DB.Execute(vrs_SQL)

        If vro_RS.RecordCount = 0 Then
            vro_RS.Close()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        Else
            ' Each business code reads one permission column as text into vgs_SeqKengen; the
            ' recordset is closed on every exit path.
            Select Case vms_Gyomu
                Case cgs_SEQ_一括
                    vgs_SeqKengen = CStr(vro_RS.Fields("総合振込権限").Value)
                Case cgs_SEQ_給賞
                    vgs_SeqKengen = CStr(vro_RS.Fields("給与賞与振込権限").Value)
                Case cgs_SEQ_市税
                    vgs_SeqKengen = CStr(vro_RS.Fields("個人地方税権限").Value)
                Case cgs_SEQ_法税
                    vgs_SeqKengen = CStr(vro_RS.Fields("法人地方税権限").Value)
                Case cgs_SEQ_口振
                    vgs_SeqKengen = CStr(vro_RS.Fields("口座振替請求権限").Value)
                Case Else
                    vro_RS.Close()
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
            End Select
            vro_RS.Close()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If
    End Sub
    '==============================================================================
    '   機能 :  別アプリケーションの起動を行う。
    '   引数：  ChkMode  : 終了を待つか
    '           ExecName : 実効イメージファイル名（パス指定可）
    '   戻値:   0       …正常終了
    '           90      …プロセスの生成に失敗
    '           91      …WaitForSingleObjectの失敗(WAITの失敗)
    '           99      …プロセスハンドルを閉じられなかった
    '==============================================================================
    Public Function RunExecWait(ChkMode As Boolean, ExecName As String) As Integer                 'CHG 2007.09.14
        Dim vrs_retcd As Integer
        Dim wBUF As New VB6.FixedLengthString(120)
        Dim wSA As SECURITY_ATTRIBUTES
        Dim wSI As STARTUPINFO
        Dim wPI As PROCESS_INFORMATION
        Dim wRC As Integer
        Dim w_CAS As Integer

        '------------------------------------------------------------------------
        ' サブルーチンの実行
        '------------------------------------------------------------------------
        TraceLog.DebugLog(vgs_UserID, "開始")
        vrs_retcd = 0
        ' The child is started with a copy of this process's startup information.
        Call GetStartupInfo(wSI)

        '------------------------------------------------------------------------
        ' 別アプリケーションの実行
        '------------------------------------------------------------------------
        wRC = CreateProcess(ExecName, vbNullString, 0, 0, 0, CREATE_NEW_CONSOLE, 0, vbNullString, wSI, wPI)

        '------------------------------------------------------------------------
        'プロセスの生成に失敗
        '------------------------------------------------------------------------
        If wRC = 0 Then                                                            '変更 2004.06.03
            vrs_retcd = 90
            TraceLog.DebugLog(vgs_UserID, "終了")
            Return vrs_retcd                                                        'CHG 2007.09.14
        End If
        'ADD-START 2007.09.14
        Call CloseHandle(wPI.hThread)
        If ChkMode = False Then
            ' Returns 0 at once, without waiting, after closing the process handle.
            Call CloseHandle(wPI.hProcess)
            TraceLog.DebugLog(vgs_UserID, "終了")
            Return vrs_retcd
        End If

        While (True)
            ' A zero timeout makes each call only check whether the process has ended; the loop
            ' then pumps messages and sleeps vgs_RunExeInterval, keeping the window responsive
            ' during a long run.
            w_CAS = WaitForSingleObject(wPI.hProcess, 0)
            'WAIT失敗
            If w_CAS = WAIT_FAILED Then
                vrs_retcd = 91
                Call CloseHandle(wPI.hProcess)
                TraceLog.DebugLog(vgs_UserID, "終了")
                Return vrs_retcd
            End If
            ' Ending the loop only says the child finished; its exit code is not read, so a result
            ' of 0 says nothing about whether the child program succeeded.
            If w_CAS = WAIT_OBJECT_0 Then Exit While
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(vgs_RunExeInterval)
        End While
        'ADD-END 2007.09.14

        If CloseHandle(wPI.hProcess) = 0 Then
            ' Failing to close the process handle after a normal finish returns 99 instead of 0.
            vrs_retcd = 99
        End If
        TraceLog.DebugLog(vgs_UserID, "終了")
        Return vrs_retcd
    End Function

    '----------------------------------------------------------------------
    '　機能：電話番号先頭をダイアル方式(トーン/パルス）よりモード設定変更 2005.05.11
    '　返値：変換後の電話番号
    '　引数：電話番号
    '　備考：
    '----------------------------------------------------------------------

    Public Function pffs_TelNoChenge(ByRef vro_TelNo As String) As String
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim w_TelNo As String
        Dim vro_RS As New Recordset
        Dim vrs_SQL As String
        Dim II As Integer
        Dim vms_Dial As String

        ' The dial type comes from the first row of 共通TBL.
        vro_RS = vgo_DB.TableDefs("共通TBL").Execute()
        vms_Dial = CStr(vro_RS.Fields("ダイアル形式").Value)
        vro_RS.Close()

        ' Tone dialing puts "T" in front of the number and both pulse types put "P".
        Select Case vms_Dial
            Case "トーン"
                w_TelNo = "T"
            Case "パルス１０ＰＰＳ"
                w_TelNo = "P"
            Case "パルス２０ＰＰＳ"
                w_TelNo = "P"
        End Select

        ' Only the first 19 characters of the number are kept after the prefix, so the result is
        ' at most 20 characters; the caller's string is also changed, because it is passed ByRef.
        vro_TelNo = w_TelNo & Left(vro_TelNo, 19)
        ' Only the first ":" is replaced by ","; with tone dialing "0:123" becomes "T0,123".
        For II = 1 To 20
            If Mid(vro_TelNo, II, 1) = ":" Then
                Mid(vro_TelNo, II, 1) = ","
                Exit For
            End If
        Next

        pffs_TelNoChenge = vro_TelNo
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    '==============================================================================
    '   機能：文字列にスペースを追加して, 指定した桁数の長さにする
    '   引数：i_Naiyo       … 文字列
    '        　i_flg         … "R"=後ズメ   
    '         i_len          … 桁数（規定の長さ）
    '   戻値： 内容文字列
    '   備考:  「I_NAIYO」に i_len分の長さになるようスペースを追加する
    '          i_flgが[R]の場合は末尾右詰、それ以外の時には左詰とする
    '--------------------------------------------------------------------
    Public Function pffs_SpaceIn(ByRef i_Naiyo As String, ByRef i_flg As String, ByRef i_len As Integer) As String
        Dim wk_O_LEN As Integer

        pffs_SpaceIn = ""

        ' The text is always trimmed; text longer than i_len comes back trimmed but not cut or
        ' padded.
        If Len(Trim(i_Naiyo)) > i_len Then
            pffs_SpaceIn = Trim(i_Naiyo)
        Else

            ' "R" right-justifies and any other flag left-justifies: "AB" with length 5 gives "
            ' AB" or "AB   ". Lengths count characters, not bytes.
            If i_flg = "R" Then                                'R 後ズメの時の処理
                pffs_SpaceIn = Space(i_len - Len(Trim(i_Naiyo))) & Trim(i_Naiyo)
            Else
                pffs_SpaceIn = Trim(i_Naiyo) & Space(i_len - Len(Trim(i_Naiyo)))
            End If
        End If

    End Function

    '==============================================================================
    '   機能:   入力済みの項目を再利用するか確認する
    '   引数：
    '   戻値： True        … 再利用の確認をしない、もしくは再利用にて続行
    '          False       … 再利用を取りやめた
    '   備考:
    '==============================================================================
    Public Function pffs_ChkSairiyou() As Boolean
        'UPDATE-START.2003.05.19
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim vrs_Kensu As Integer
        pffs_ChkSairiyou = False

        '-------------------------------------------
        '2003.03.27
        If vgs_ReUseWarn = False Then
            pffs_ChkSairiyou = True
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If
        '-------------------------------------------

        vrs_Kensu = MessageService.DispMsg(4092, "")
        ' Only a No answer to message 4092 stops the reuse; any other reply returns True.
        If vrs_Kensu = vbNo Then
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        Else
            pffs_ChkSairiyou = True
        End If
        'UPDATE-END.2003.05.19
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    '==============================================================================
    '   機能:   コマンドラインに /V がある場合、レポートのプレビュー表示を有効にする
    '   引数：
    '   戻値： なし
    '   備考:
    '==============================================================================
    Private Sub pnfs_PreviewReport()
        TraceLog.DebugLog(vgs_UserID, "開始")       '2009.04.23
        vgs_PreviewReport = False
        Dim w_s As Integer
        Dim vwsLen As Integer
        Dim w_Command As String
        Dim w_Str As String
        Dim ii As Integer

        w_Command = Trim(Interaction.Command())
        vwsLen = Len(w_Command)

        ' Commandをスキャンして処理を変える
        w_s = 1
        ' Tokens are cut at single spaces and compared in upper case. For "X /V" the first token
        ' is "X", the second starts at position 3 and runs to the end, giving "/V".
        While w_s < vwsLen

            ' 次のスペースを探す
            ii = InStr(w_s, w_Command, Space(1))
            ' With no further space, the token runs to the end of the command line.
            If ii <= 0 Then ii = vwsLen + 1
            ' SWオプションを判定する
            w_Str = UCase(Mid(w_Command, w_s, ii - w_s))
            If w_Str = "/V" Then                '2008.09.09　変更　DC47対策
                vgs_PreviewReport = True
                Exit While
            End If
            w_s = ii + 1
        End While

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub


    Private Function pnfs_CommDemoSwitch() As Boolean
        pnfs_CommDemoSwitch = False

        Dim w_s As Integer
        Dim vwsLen As Integer
        Dim w_Command As String
        Dim w_Str As String
        Dim ii As Integer

        w_Command = Trim(Interaction.Command())
        vwsLen = Len(w_Command)

        ' Commandをスキャンして処理を変える
        w_s = 1
        ' Same token scan as pnfs_PreviewReport, looking for /D in any letter case; pffs_STSCHECK2
        ' and its variant call this to skip the real exchange.
        While w_s < vwsLen

            ' 次のスペースを探す
            ii = InStr(w_s, w_Command, Space(1))
            If ii <= 0 Then ii = vwsLen + 1
            ' SWオプションを判定する
            w_Str = UCase(Mid(w_Command, w_s, ii - w_s))
            If w_Str = "/D" Then
                pnfs_CommDemoSwitch = True
                Exit While
            End If
            w_s = ii + 1
        End While

    End Function

    '------------------------------------------------------------------
    'ROUT_NAME：LogStart
    'FUNC_NAME：トレースログの初期を行う
    'DATE_TIME：2013/08/26
    'PARAMETER：
    'RETURN   ：
    '------------------------------------------------------------------
    '
    Public Sub LogStart()
        Dim w_Path As String
        Dim w_Drive As String
        Dim w_LogFolder, w_LogName As String
        Dim w_Lv As Integer                                     '出力レベル
        Dim w_Days As Integer                                   'ログ保存日数

        'Path取得
        w_Path = My.Application.Info.DirectoryPath
        '後方が\かをチェック('終端が\以外の場合は追加)
        If (Right(w_Path, 1) <> "\") Then
            w_Path = w_Path & "\"
        End If
        'ドライブの切り出し
        w_Drive = Left(w_Path, 2)
        'PATHの切り出し
        w_Path = Microsoft.VisualBasic.Right(w_Path, (Len(w_Path) - 2))
        'ログ出力フォルダ
        w_LogFolder = pnfs_iniFileInfGet("Drive", "Drive", w_Drive, vgs_IniFile)
        ' The log folder is the INI drive plus [Path] TraceLogPath, by default a TraceLog folder
        ' under the application folder.
        w_LogFolder = w_LogFolder & pnfs_iniFileInfGet("Path", "TraceLogPath", w_Path & "TraceLog\", vgs_IniFile)
        'ログファイル名
        w_LogName = pnfs_iniFileInfGet("Option", "TraceLogName", "TraceLog", vgs_IniFile)
        '出力レベル
        w_Lv = pnfs_iniFileInfGet("Option", "TraceLogLevel", "3", vgs_IniFile)
        'ログ保存日数
        w_Days = pnfs_iniFileInfGet("Option", "TraceLogValidNum", "7", vgs_IniFile)

        ' The file name pattern has a date placeholder after the log name, and the level and
        ' keep-days values from the INI file are passed on to TraceLog.
        TraceLog.LogInit(w_LogFolder, w_LogName, w_LogName & "_{0:yyyyMMdd}.log", w_Lv, w_Days)

        TraceLog.DebugLog(vgs_UserID, "LogStart OK")
    End Sub

    ''' <summary>
    ''' Has the signature of a thread-exception handler: it logs the exception with an empty user,
    ''' shows a general error message, then closes the application in Finally.
    ''' </summary>
    Public Sub Application_ThreadException(ByVal sender As Object, ByVal e As ThreadExceptionEventArgs)
        TraceLog.DebugLog(vgs_UserID, "開始")

        Try
            TraceLog.ErrorLog("", e.Exception) '例外が発生した時のスタックとログを出力
            MessageService.DispMsg("予期せぬエラーが発生しました", MsgBoxStyle.Critical)
        Finally
            TraceLog.DebugLog(vgs_UserID, "終了")
            ' End follows Application.Exit, so the process stops here and nothing after the Try
            ' block runs.
            Application.Exit()              'インターセプタが有るので、戻らない
            End
        End Try
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    '============================================================================== 12.03
    '   機能：文字列をEBCDICの16進数文字列に変換する
    '   引数：vrs_Text      … 変換する文字列
    '         vrs_Col       … 出力桁数（不足分は"0"で埋める）
    '   戻値： EBCDIC 16進数文字列（変換できない文字がある、または桁数を超える場合は空文字）
    '   備考:
    '==============================================================================
    Public Function pffs_ChangeEbcdic(ByVal vrs_Text As Object, ByVal vrs_Col As Integer) As String

        TraceLog.DebugLog(vgs_UserID, "開始")


        Dim vrs_Len As Integer
        Dim vrs_Pos As Integer
        Dim vrs_CNT As String
        Dim vrs_Frag As String
        Dim vrs_Lng As String
        ' Each byte of the text is looked up on its own, so a double-byte character never matches
        ' the table.
        vrs_Len = AnsiLenB(vrs_Text)
        pffs_ChangeEbcdic = ""

        For vrs_Pos = 1 To vrs_Len
            vrs_CNT = 0
            ' The search is case-sensitive, so lower-case letters and any character not in the
            ' list give 0.
            vrs_CNT = InStr(" [.<(+|&]\*);ｰ/,%->?:#@'=""ｱｲｳｴｵｶｷｸｹｺｻｼｽｾｿﾀﾁﾂﾃﾄﾅﾆﾇﾈﾉﾊﾋﾌﾍﾎﾏﾐﾑﾒﾓﾔﾕﾖﾗﾘﾙﾚﾛﾜﾝﾞﾟABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", AnsiMidB(vrs_Text, vrs_Pos, 1))

            If vrs_CNT <> 0 Then
                ' A character found at position n in the list selects the two table characters
                ' starting at 2n-1, so position 3 takes characters 5 and 6; every input byte
                ' becomes two hex characters.
                vrs_Frag &= AnsiMidB("404A4B4C4D4E4F505A5B5C5D5E60616B6C6D6E6F7A7B7C7D7E7F8182838485868788898A8C8D8E8F909192939495969798999A9D9E9FA2A3A4A5A6A7A8A9AAACADAEAFBABBBCBDBEBFC1C2C3C4C5C6C7C8C9D1D2D3D4D5D6D7D8D9E2E3E4E5E6E7E8E9F0F1F2F3F4F5F6F7F8F9", vrs_CNT * 2 - 1, 2)
            Else
                Exit For
            End If
        Next

        ' The loop stops at the first character not in the list, and that leaves vrs_CNT at 0, so
        ' the whole result is an empty string.
        If vrs_CNT = 0 Then
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        vrs_Lng = AnsiLenB(vrs_Frag)

        ' Output wider than vrs_Col gives an empty string; with 20 columns at most 10 input bytes
        ' fit.
        If vrs_Col < vrs_Lng Then
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        ' Shorter output is padded with "0": 4 input bytes give 8 hex characters followed by 12
        ' zeros.
        vrs_Frag = vrs_Frag & New String("0"c, vrs_Col - vrs_Lng)

        pffs_ChangeEbcdic = vrs_Frag

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    '==============================================================================
    '   機能：通信暗証の内容を照合します
    '   引数：vrs_Text     … 入力文字列
    '　　　　vrs_Cheack  　… 必須チェック有無
    '   戻値： True        … チェックOK
    '          False       … チェックNG
    '   備考:
    '==============================================================================
    Public Function pffs_CheackTusin(ByRef vrs_Text As String, Optional ByRef vrs_Cheack As Boolean = True) As Boolean
        TraceLog.DebugLog(vgs_UserID, "開始")
        ' Empty input is rejected with message 7037 only when the entry is required; otherwise it
        ' passes.
        If StringUtils.IsEmpty(vrs_Text) Then
            If vrs_Cheack = True Then '必須チェック
                MessageService.DispMsg(7037, "")
                pffs_CheackTusin = False
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Function
            End If
            '不要チェック
            pffs_CheackTusin = True
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        '長さチェック
        If Len(vrs_Text) <> 6 Then
            MessageService.DispMsg(7117, "")
            pffs_CheackTusin = False
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        '属性チェック(数字)
        If Not StringUtils.CheckCharType(vrs_Text, 13) Then
            MessageService.DispMsg(7274, "")
            pffs_CheackTusin = False
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        'スルー
        pffs_CheackTusin = True
        Exit Function
    End Function


    '==============================================================================
    '   機能：送信暗証の内容を照合します
    '   引数：vrs_Text     … 入力文字列
    '　　　　vrs_Cheack  　… 必須チェック有無
    '   戻値： True        … チェックOK
    '          False       … チェックNG
    '   備考:
    '==============================================================================
    Public Function pffs_CheackSosin(ByRef vrs_Text As Object, Optional ByRef vrs_Cheack As Boolean = True) As Boolean
        TraceLog.DebugLog(vgs_UserID, "開始")
        ' The same three checks as pffs_CheackTusin, with messages 7039, 7116 and 7275.
        If StringUtils.IsEmpty(vrs_Text) Then
            If vrs_Cheack = True Then '必須チェック
                MessageService.DispMsg(7039, "")
                pffs_CheackSosin = False
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Function
            End If
            '不要チェック
            pffs_CheackSosin = True
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        '長さチェック
        If Len(vrs_Text) <> 6 Then
            MessageService.DispMsg(7116, "")
            pffs_CheackSosin = False
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        '属性チェック(数字)
        If Not StringUtils.CheckCharType(vrs_Text, 13) Then
            MessageService.DispMsg(7275, "")
            pffs_CheackSosin = False
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        'スルー
        pffs_CheackSosin = True
        Exit Function
    End Function

    '==============================================================================
    '   機能：統括責任者の内容を照合します
    '   引数：vrs_Text     … 入力文字列
    '　　　　vrs_Cheack  　… 必須チェック有無
    '   戻値： True        … チェックOK
    '          False       … チェックNG
    '   備考:
    '==============================================================================
    Public Function pffs_CheackShonin(ByRef vrs_Text As Object, ByRef vrs_Cheack As Boolean) As Boolean
        TraceLog.DebugLog(vgs_UserID, "開始")
        ' Here the required flag has no default and must be passed; an empty value is rejected
        ' with message 7042 only when it is True.
        If StringUtils.IsEmpty(vrs_Text) Then

            If vrs_Cheack = True Then '必須チェック
                MessageService.DispMsg(7042, "")
                pffs_CheackShonin = False
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Function
            End If

            '不要チェック
            pffs_CheackShonin = True
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        '長さチェック
        If Len(vrs_Text) <> 6 Then
            MessageService.DispMsg(7351, "")
            pffs_CheackShonin = False
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        '属性チェック() 2002/09/06 修正、数字を含む半角に変更
        If Not StringUtils.CheckCharType(vrs_Text, 5) Then
            MessageService.DispMsg(7276, "")
            pffs_CheackShonin = False
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        'スルー
        pffs_CheackShonin = True
    End Function

    '==============================================================================
    '   機能：指定されたテーブルのトレイラレコードの確認を行います　2005.07.26
    '   引数：vrs_sno     … 種別コード
    '　　　　vrs_fno  　… ファイル識別番号 
    '　　　　vrs_msg  　… メッセージ表示有無 
    '   戻値： True       … 欠損なし
    '          False      … 欠損あり、またはエラー
    '   備考:
    '==============================================================================
    Public Function pffs_ChkTrailerNull(vrs_sno As String, vrs_fno As String, Optional vrs_msg As Boolean = False) As Boolean
        TraceLog.DebugLog(vgs_UserID, "開始") '2009.04.20
        Dim i As Integer
        Dim rs As Recordset
        Dim ret As Boolean = False
        Dim vrs_sqltxt As String = ""

        Try
            ' The type code picks the header/trailer table to read; any other code returns False
            ' without a query.
            Select Case vrs_sno
                Case "11", "12", "21", "91"
                    vrs_sqltxt &= ""
                    vrs_sqltxt &= " SELECT ファイル識別番号"
                    vrs_sqltxt &= ",データ合計件数,合計金額"
                    vrs_sqltxt &= " FROM 振込ＨＴTBL WHERE ファイル識別番号 = " & vrs_fno
                Case "99"
                    vrs_sqltxt &= ""
                    vrs_sqltxt &= " SELECT ファイル識別番号"
                    vrs_sqltxt &= ",データ合計件数,合計金額"
                    vrs_sqltxt &= " FROM 個税ＨＴTBL WHERE ファイル識別番号 = " & vrs_fno
                Case "76", "77", "78", "86", "87", "96"
                    vrs_sqltxt &= ""
                    vrs_sqltxt &= " SELECT ファイル識別番号"
                    vrs_sqltxt &= ",データ合計件数,合計金額"
                    vrs_sqltxt &= " FROM 法税ＨＴTBL WHERE ファイル識別番号 = " & vrs_fno
                Case Else
                    ret = False
                    GoTo ChkEnd
            End Select
            ' The file number goes into the WHERE clause without quotes, so it is checked to be
            ' numeric before the query is sent.
            If Not IsNumeric(vrs_fno) Then
                ret = False
                GoTo ChkEnd
            End If
            rs = vgo_DB.Execute(vrs_sqltxt)
            ' No matching row counts as nothing missing and returns True.
            If rs.RecordCount > 0 Then
                ' Column 0 is the file number itself, so the check starts at column 1 and covers
                ' the total count and total amount of the first row.
                For i = 1 To rs.DataSource.Columns.Count - 1
                    If IsDBNull(rs.Fields(i).Value) Then
                        If vrs_msg = True Then
                            MessageService.DispMsg(2152, "")
                        End If
                        rs.Close()
                        ret = False
                        ' The jump leaves the Try block, so Finally still writes the end trace
                        ' before the result is returned.
                        GoTo ChkEnd
                    End If
                Next
            End If
            rs.Close()
            ret = True
        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            ' Any exception, such as a failed query, returns False.
            ret = False
        Finally
            TraceLog.DebugLog(vgs_UserID, "終了")
        End Try
ChkEnd:
        Return ret
    End Function

    '==============================================================================
    '   機能:文字列中のダブルクォーテーションを、レポートの式で使える
    '        連結形式（" + '"' + "）に変換する
    '   引数：para_sqlText  … 変換する文字列
    '   戻値： 変換後の文字列
    '   備考:
    '==============================================================================
    Public Function SqlRC0(ByVal para_sqlText As Object) As String
        Dim vws_CNT As Integer '文字列カウント地点取得
        Dim vws_RT_CNT As Integer '検査済み文字列カウント地点取得
        Dim vws_RT_CNT_TMP As Integer '複数の結果時一時比較 
        Dim vws_DIVIDE As String
        Dim vrs_TMPText As String
        Dim vrs_RC As String
        vrs_RC = ""

        ' DBNull gives an empty string, and text without a double quote is returned unchanged.
        If IsDBNull(para_sqlText) Then
            Return ""
        End If

        vrs_TMPText = para_sqlText

        vws_RT_CNT = 0
        vws_DIVIDE = ""
        vws_CNT = InStr(vws_RT_CNT + 1, vrs_TMPText, """", vbTextCompare)
        If vws_CNT = 0 Then
            Return vrs_TMPText
        Else

            ' Each quote closes the current piece and adds " + '"'; later pieces reopen with + ".
            ' For a"b the loop builds a" + '"' and the tail adds + "b, so a caller wrapping the
            ' result in quotes gets "a" + '"' + "b".
            Do Until vws_CNT = 0
                If vws_CNT = 1 Then
                    vrs_RC = vrs_RC & """ + '""'"
                ElseIf Mid(vrs_TMPText, (vws_RT_CNT + 1), vws_CNT - (vws_RT_CNT + 1)) = "" Then
                    vrs_RC = vrs_RC & " + '""'"
                Else
                    vrs_RC = vrs_RC & vws_DIVIDE & Mid(vrs_TMPText, vws_RT_CNT + 1, vws_CNT - (vws_RT_CNT + 1)) & """ + '""'"
                End If
                vws_RT_CNT = vws_CNT
                vws_CNT = InStr(vws_CNT + 1, vrs_TMPText, """", vbTextCompare)
                vws_DIVIDE = " + """
            Loop
            ' A text ending in a quote has an empty tail, and + " is added so the caller's closing
            ' quote completes an empty string piece.
            If Mid(vrs_TMPText, vws_RT_CNT + 1) = "" Then
                vrs_RC = vrs_RC & " + """
            Else
                vrs_RC = vrs_RC & vws_DIVIDE & Mid(vrs_TMPText, vws_RT_CNT + 1)
            End If
            Return vrs_RC
        End If
    End Function
    '==============================================================================
    '   機能：SqlRC0で生じた空の連結（"" + や + ""）を取り除く
    '   引数：para_sqlText  … 文字列
    '   戻値： 内容文字列
    '==============================================================================
    Public Function SqlRC1(ByVal para_sqlText As Object) As String
        Dim vrs_TMPText As String
        ' Removes the empty pieces SqlRC0 can leave: "ab" + '"' + "" with the caller's quotes
        ' becomes "ab" + '"'. The comparison is binary, so only exact matches are removed.
        vrs_TMPText = Replace(para_sqlText, """"" + ", "", 1, -1, vbBinaryCompare)
        SqlRC1 = Replace(vrs_TMPText, " + """"", "", 1, -1, vbBinaryCompare)
    End Function

    '==============================================================================
    '   機能：数字チェック
    '   引数：vrs_TestStr  … 文字列
    '   戻値： True … 数字のみ
    '   備考:
    '==============================================================================
    Public Function pffs_ChkOnlyNumber(ByVal vrs_TestStr As String) As Boolean
        Dim dmystr As Long
        ' NumberStyles.None accepts digits only, with no sign, spaces or decimal point: "0123" is
        ' True while " 12", "-1", an empty string and numbers too large for Long are False.
        Return Long.TryParse(vrs_TestStr, Globalization.NumberStyles.None, Nothing, dmystr)
    End Function

End Module
