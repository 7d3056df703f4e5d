' Stand-in for PCBank.FBWCommon (the maker's common library), its services: TraceLog, MessageService,
' RirekiLog, AnsiUtils, StringUtils, CommonUtil. Only the members the program calls, written from the callers.
' - TraceLog writes the dated trace file LogInit names, honouring the level; files older than the kept days go.
' - MessageService: the maker's message catalog is not to be had, so a numbered message shows its number and
'   arguments, with the buttons the callers' use of the answer implies (see MessageService.pnfs_Buttons).
' - RirekiLog: the program passes no database, so each history row is one tab-separated UTF-8 line in
'   RirekiJoho.txt in the TraceLog folder.
' - AnsiUtils counts Shift_JIS bytes; a double-byte character cut by a byte range becomes one "･" per byte kept.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Text

Namespace Global.PCBank.FBWCommon

    ''' <summary>
    ''' Shared static state ties these classes together: TraceLog writes nothing until LogInit sets
    ''' its folder and level, while RirekiLog appends to that same folder, or to a TraceLog folder
    ''' beside the executable before LogInit runs. DispMsg records each message number in Shown and
    ''' traces it as INFO under CommonUtil.LoginUserId. When TestAnswer is set, DispMsg returns its
    ''' answer instead of opening a window. TraceLog and RirekiLog each hold their own lock around
    ''' file appends. PCBankIni rereads SMBCPBSF.ini on every lookup and returns the default when
    ''' the file, section or key is absent.
    ''' </summary>
    Public Class CommonUtil
        ''' <summary>ログインユーザーID（Main が設定する。ライブラリ内のログ・履歴に使う）</summary>
        Public Shared Property LoginUserId As String = ""
    End Class

    ''' <summary>
    ''' トレースログ。LogInit(フォルダ, ログ名, ファイル名パターン, 出力レベル, 保存日数)。
    ''' 出力レベル: 0 出力なし, 1 エラーのみ, 2 エラー＋情報, 3 以上 すべて（デバッグを含む）。
    ''' LogInit の前の出力は捨てる。
    ''' </summary>
    Public Class TraceLog
        Private Const cms_ERROR As Integer = 1
        Private Const cms_INFO As Integer = 2
        Private Const cms_DEBUG As Integer = 3

        Private Shared ReadOnly mo_Lock As New Object
        Private Shared ms_Folder As String
        Private Shared ms_Name As String
        Private Shared ms_Pattern As String
        Private Shared mi_Level As Integer

        ''' <summary>LogInit で指定されたフォルダ（未指定なら実行ファイルのフォルダの TraceLog）</summary>
        Friend Shared ReadOnly Property LogFolder As String
            Get
                If ms_Folder Is Nothing Then Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TraceLog")
                Return ms_Folder
            End Get
        End Property

        Public Shared Sub LogInit(ByVal vvs_Folder As String, ByVal vvs_Name As String, ByVal vvs_FilePattern As String, _
                                  ByVal vvi_Level As Integer, ByVal vvi_Days As Integer)
            SyncLock mo_Lock
                ms_Folder = vvs_Folder
                ms_Name = vvs_Name
                ms_Pattern = vvs_FilePattern
                mi_Level = vvi_Level
                Directory.CreateDirectory(ms_Folder)
                pnss_DeleteOld(vvi_Days)
            End SyncLock
        End Sub

        <MethodImpl(MethodImplOptions.NoInlining)>
        Public Shared Sub DebugLog(ByVal vvs_UserID As String, ByVal vvs_Message As String)
            pnss_Write(cms_DEBUG, "DEBUG", vvs_UserID, vvs_Message)
        End Sub

        <MethodImpl(MethodImplOptions.NoInlining)>
        Public Shared Sub InfoLog(ByVal vvs_UserID As String, ByVal vvs_Message As String)
            pnss_Write(cms_INFO, "INFO ", vvs_UserID, vvs_Message)
        End Sub

        <MethodImpl(MethodImplOptions.NoInlining)>
        Public Shared Sub ErrorLog(ByVal vvs_UserID As String, ByVal vvs_Message As String)
            pnss_Write(cms_ERROR, "ERROR", vvs_UserID, vvs_Message)
        End Sub

        <MethodImpl(MethodImplOptions.NoInlining)>
        Public Shared Sub ErrorLog(ByVal vvs_UserID As String, ByVal vvo_Exception As Exception)
            pnss_Write(cms_ERROR, "ERROR", vvs_UserID, If(vvo_Exception Is Nothing, "", vvo_Exception.ToString()))
        End Sub

        ''' <summary>本日分のログファイルのパス（LogInit 前は Nothing）</summary>
        Friend Shared Function pnfs_FileName(ByVal vvd_Date As Date) As String
            If ms_Folder Is Nothing Then Return Nothing
            Return Path.Combine(ms_Folder, String.Format(ms_Pattern, vvd_Date))
        End Function

        ' 呼出元（ログ関数を呼んだメソッド）は 2 つ上のフレーム
        <MethodImpl(MethodImplOptions.NoInlining)>
        Private Shared Sub pnss_Write(ByVal vvi_Level As Integer, ByVal vvs_Kind As String, ByVal vvs_UserID As String, ByVal vvs_Message As String)
            If ms_Folder Is Nothing OrElse vvi_Level > mi_Level Then Return
            Dim lvs_Caller As String = ""
            Dim lvo_Method As Reflection.MethodBase = New StackFrame(2, False).GetMethod()
            If lvo_Method IsNot Nothing Then
                lvs_Caller = If(lvo_Method.DeclaringType Is Nothing, "", lvo_Method.DeclaringType.Name & ".") & lvo_Method.Name
            End If
            Dim lvd_Now As Date = Now
            Dim lvs_Line As String = lvd_Now.ToString("yyyy/MM/dd HH:mm:ss.fff") & " " & vvs_Kind & " [" & vvs_UserID & "] " _
                                     & lvs_Caller & " " & vvs_Message & vbCrLf
            SyncLock mo_Lock
                Try
                    File.AppendAllText(pnfs_FileName(lvd_Now), lvs_Line, New UTF8Encoding(False))
                Catch ex As IOException
                    ' ログが書けなくても業務は止めない
                Catch ex As UnauthorizedAccessException
                End Try
            End SyncLock
        End Sub

        ' パターン "名前_{0:yyyyMMdd}.log" の日付部分を読み、保存日数（本日を含む）より古いファイルを消す
        Private Shared Sub pnss_DeleteOld(ByVal vvi_Days As Integer)
            If vvi_Days <= 0 Then Return
            Dim lvi_Start As Integer = ms_Pattern.IndexOf("{0:")
            Dim lvi_End As Integer = If(lvi_Start < 0, -1, ms_Pattern.IndexOf("}", lvi_Start))
            If lvi_End < 0 Then Return
            Dim lvs_Head As String = ms_Pattern.Substring(0, lvi_Start)
            Dim lvs_Format As String = ms_Pattern.Substring(lvi_Start + 3, lvi_End - lvi_Start - 3)
            Dim lvs_Tail As String = ms_Pattern.Substring(lvi_End + 1)
            Dim lvd_Oldest As Date = Today.AddDays(1 - vvi_Days)
            For Each lvs_File As String In Directory.GetFiles(ms_Folder, lvs_Head & "*" & lvs_Tail)
                Dim lvs_Name As String = Path.GetFileName(lvs_File)
                If lvs_Name.Length <> lvs_Head.Length + lvs_Format.Length + lvs_Tail.Length Then Continue For
                Dim lvd_Date As Date
                If Date.TryParseExact(lvs_Name.Substring(lvs_Head.Length, lvs_Format.Length), lvs_Format, _
                                      Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, lvd_Date) _
                   AndAlso lvd_Date < lvd_Oldest Then
                    Try
                        File.Delete(lvs_File)
                    Catch ex As IOException
                    End Try
                End If
            Next
        End Sub
    End Class

    ''' <summary>
    ''' 番号付きメッセージの表示。カタログがないので「メッセージ番号＋引数」を表示し、押されたボタンを返す。
    ''' DispMsg(番号, 引数...) / DispMsg(番号, MsgBoxStyle, ...) / DispMsg(文言, MsgBoxStyle)。
    ''' </summary>
    Public Class MessageService
        Private Const cms_TITLE As String = "パソコンバンクサービス（国内版）"

        Private Shared ReadOnly mo_Shown As New List(Of Integer)

        ''' <summary>テスト専用: 設定するとウィンドウを開かず、番号（文言だけのときは 0）に対する答えを返す。</summary>
        Public Shared Property TestAnswer As Func(Of Integer, MsgBoxResult)

        ''' <summary>表示したメッセージ番号（文言だけのときは 0）、表示順。</summary>
        Public Shared ReadOnly Property Shown As List(Of Integer)
            Get
                Return mo_Shown
            End Get
        End Property

        ''' <summary>メッセージカタログの準備。カタログはないので、表示の記録を空にするだけ。</summary>
        Public Shared Sub MsgInit()
            mo_Shown.Clear()
        End Sub

        ''' <summary>メッセージカタログの後始末。開いたものがないので何もしない。</summary>
        Public Shared Sub MsgEnd()
        End Sub

        Public Shared Function GetMsg(ByVal vvi_MsgNo As Integer, ByVal ParamArray vvo_Args() As Object) As String
            Dim lvs_Args As New List(Of String)
            If vvo_Args IsNot Nothing Then
                For Each lvo_Arg As Object In vvo_Args
                    If lvo_Arg IsNot Nothing AndAlso Not IsDBNull(lvo_Arg) AndAlso CStr(lvo_Arg) <> "" Then lvs_Args.Add(CStr(lvo_Arg))
                Next
            End If
            Dim lvs_Msg As String = "メッセージ " & CStr(vvi_MsgNo)
            If lvs_Args.Count > 0 Then lvs_Msg &= "（" & String.Join("、", lvs_Args) & "）"
            Return lvs_Msg
        End Function

        Public Shared Function DispMsg(ByVal vvo_Msg As Object, ByVal ParamArray vvo_Args() As Object) As MsgBoxResult
            Dim lvi_MsgNo As Integer
            Dim lvs_Text As String
            Dim lvi_Style As MsgBoxStyle
            If TypeOf vvo_Msg Is String Then
                ' 文言そのもの＋スタイル
                lvi_MsgNo = 0
                lvs_Text = CStr(vvo_Msg)
                lvi_Style = If(vvo_Args.Length > 0, CType(CInt(vvo_Args(0)), MsgBoxStyle), MsgBoxStyle.OkOnly)
            ElseIf vvo_Args.Length > 0 AndAlso TypeOf vvo_Args(0) Is MsgBoxStyle Then
                ' 番号＋スタイル（残りの引数は使わない）
                lvi_MsgNo = CInt(vvo_Msg)
                lvs_Text = GetMsg(lvi_MsgNo)
                lvi_Style = CType(vvo_Args(0), MsgBoxStyle)
            Else
                lvi_MsgNo = CInt(vvo_Msg)
                lvs_Text = GetMsg(lvi_MsgNo, vvo_Args)
                lvi_Style = pnfs_Buttons(lvi_MsgNo)
            End If

            mo_Shown.Add(lvi_MsgNo)
            TraceLog.InfoLog(CommonUtil.LoginUserId, "メッセージ表示 " & lvs_Text.Replace(vbCrLf, " "))
            If TestAnswer IsNot Nothing Then Return TestAnswer(lvi_MsgNo)

            Dim lvi_Result As DialogResult = MessageBox.Show(lvs_Text, cms_TITLE, _
                                                             CType(lvi_Style And &H7, MessageBoxButtons), _
                                                             CType(lvi_Style And &H70, MessageBoxIcon), _
                                                             CType(lvi_Style And &H300, MessageBoxDefaultButton))
            ' DialogResult と MsgBoxResult は同じ値（OK=1 … Yes=6, No=7）
            Return CType(CInt(lvi_Result), MsgBoxResult)
        End Function

        ''' <summary>
        ''' 番号ごとのボタン。呼出元が答えをどう比べるかから決めた:
        ''' Yes/No と比べる確認（削除・解放・印刷・残高書込・再利用）は はい/いいえ、
        ''' 更新確認 4107 は Cancel とも比べるので はい/いいえ/キャンセル、
        ''' ファイルエラー（FileSelect.pffs_FileErrMsg の答えを 4 = Retry と比べる）は 再試行/キャンセル、他は OK のみ。
        ''' </summary>
        Private Shared Function pnfs_Buttons(ByVal vvi_MsgNo As Integer) As MsgBoxStyle
            Select Case vvi_MsgNo
                Case 4015, 4053, 4054, 4055, 4057, 4092
                    Return MsgBoxStyle.YesNo Or MsgBoxStyle.Question
                Case 4107
                    Return MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question
                Case 1068, 2037, 2123, 2124, 2125
                    Return MsgBoxStyle.RetryCancel Or MsgBoxStyle.Exclamation
                Case Else
                    Return MsgBoxStyle.OkOnly Or MsgBoxStyle.Information
            End Select
        End Function
    End Class

    ''' <summary>
    ''' 操作履歴。データベースは渡されないので、TraceLog のフォルダの RirekiJoho.txt に
    ''' 1 回 1 行（タブ区切り, UTF-8）で書く:
    ''' 使用日時, ユーザーID, プログラムID, 操作ID, 結果ID, 振込日, 合計件数, 合計金額, その他情報。
    ''' </summary>
    Public Class RirekiLog
        Friend Const cms_FILE As String = "RirekiJoho.txt"

        Public Structure strRirekiInfo
            Public UserID As String
            Public ProgramID As String
            Public OperateID As String
            Public ResultID As String
            Public UseDateTime As Date
            Public FurikomiDate As Date
            Public TotalCount As Integer
            Public TotalValue As Decimal
            Public OtherInfo As String
        End Structure

        Private Shared ReadOnly mo_Lock As New Object

        Public Shared Sub pfss_RirekiJoho(ByVal vvu_Info As strRirekiInfo)
            Dim lvs_Fields() As String = { _
                vvu_Info.UseDateTime.ToString("yyyy/MM/dd HH:mm:ss"), _
                vvu_Info.UserID, vvu_Info.ProgramID, vvu_Info.OperateID, vvu_Info.ResultID, _
                If(vvu_Info.FurikomiDate = Date.MinValue, "", vvu_Info.FurikomiDate.ToString("yyyy/MM/dd")), _
                CStr(vvu_Info.TotalCount), CStr(vvu_Info.TotalValue), vvu_Info.OtherInfo}
            For i As Integer = 0 To lvs_Fields.Length - 1
                lvs_Fields(i) = If(lvs_Fields(i), "").Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " ")
            Next
            SyncLock mo_Lock
                Directory.CreateDirectory(TraceLog.LogFolder)
                File.AppendAllText(Path.Combine(TraceLog.LogFolder, cms_FILE), String.Join(vbTab, lvs_Fields) & vbCrLf, New UTF8Encoding(False))
            End SyncLock
        End Sub
    End Class

    ''' <summary>
    ''' Shift_JIS のバイト位置で扱う文字列関数。全角文字の途中で切れる場合、その文字は範囲にかかる
    ''' バイト数だけ「･」（半角中黒。CP932 が読めないバイトに当てる「・」の半角）に置き換える。
    ''' 呼出元の必要から: 固定長項目はバイト長が保たれ（AnsiLeftB(x &amp; Space(n), n)）、
    ''' パスの後ろから「\」を探す cdz_IRM は全角の 2 バイト目 0x5C を「\」と取り違えず、
    ''' cdz_Common.pffs_ChangeEbcdic は全角文字を変換表にない文字として扱える。
    ''' </summary>
    Public Module AnsiUtils
        Private ReadOnly mo_SJIS As Encoding = Encoding.GetEncoding("shift_jis")
        Private Const cmc_CUT As Char = "･"c

        Public Function AnsiLenB(ByVal vvs_Text As String) As Integer
            If vvs_Text Is Nothing Then Return 0
            Return mo_SJIS.GetByteCount(vvs_Text)
        End Function

        Public Function AnsiLeftB(ByVal vvs_Text As String, ByVal vvi_Length As Integer) As String
            Return AnsiMidB(vvs_Text, 1, vvi_Length)
        End Function

        Public Function AnsiRightB(ByVal vvs_Text As String, ByVal vvi_Length As Integer) As String
            If vvi_Length < 0 Then Throw New ArgumentException("Length < 0", "vvi_Length")
            Dim lvi_Len As Integer = AnsiLenB(vvs_Text)
            If vvi_Length >= lvi_Len Then Return If(vvs_Text, "")
            Return AnsiMidB(vvs_Text, lvi_Len - vvi_Length + 1, vvi_Length)
        End Function

        ''' <summary>vvi_Start バイト目（1 から）から vvi_Length バイト</summary>
        Public Function AnsiMidB(ByVal vvs_Text As String, ByVal vvi_Start As Integer, ByVal vvi_Length As Integer) As String
            If vvi_Start < 1 Then Throw New ArgumentException("Start < 1", "vvi_Start")
            If vvi_Length < 0 Then Throw New ArgumentException("Length < 0", "vvi_Length")
            If vvs_Text Is Nothing Then Return ""
            Dim lvi_First As Integer = vvi_Start - 1                ' 0 起算, 範囲 [lvi_First, lvi_Last)
            Dim lvi_Last As Long = CLng(lvi_First) + vvi_Length
            Dim lvo_Out As New StringBuilder
            Dim lvi_Pos As Integer = 0
            Dim i As Integer = 0
            Do While i < vvs_Text.Length AndAlso lvi_Pos < lvi_Last
                Dim lvi_Chars As Integer = If(Char.IsHighSurrogate(vvs_Text(i)) AndAlso i + 1 < vvs_Text.Length, 2, 1)
                Dim lvs_Char As String = vvs_Text.Substring(i, lvi_Chars)
                Dim lvi_Bytes As Integer = mo_SJIS.GetByteCount(lvs_Char)
                If lvi_Pos >= lvi_First AndAlso lvi_Pos + lvi_Bytes <= lvi_Last Then
                    lvo_Out.Append(lvs_Char)
                ElseIf lvi_Pos + lvi_Bytes > lvi_First Then
                    ' 範囲の端にかかった全角文字: かかったバイト数だけ「･」
                    Dim lvi_In As Long = Math.Min(lvi_Pos + lvi_Bytes, lvi_Last) - Math.Max(lvi_Pos, lvi_First)
                    lvo_Out.Append(cmc_CUT, CInt(lvi_In))
                End If
                lvi_Pos += lvi_Bytes
                i += lvi_Chars
            Loop
            Return lvo_Out.ToString()
        End Function
    End Module

    Public Class StringUtils
        ''' <summary>CheckCharType の種別: 5 = 半角英数字, 13 = 数字（呼出元 cdz_Common の暗証チェック）</summary>
        Public Const CHAR_TYPE_HANKAKU_EISU As Integer = 5
        Public Const CHAR_TYPE_SUJI As Integer = 13

        ''' <summary>Nothing, DBNull, 空文字列なら True</summary>
        Public Shared Function IsEmpty(ByVal vvo_Value As Object) As Boolean
            Return vvo_Value Is Nothing OrElse IsDBNull(vvo_Value) OrElse CStr(vvo_Value) = ""
        End Function

        ''' <summary>すべての文字が種別どおりなら True</summary>
        Public Shared Function CheckCharType(ByVal vvs_Text As String, ByVal vvi_Type As Integer) As Boolean
            If vvs_Text Is Nothing Then vvs_Text = ""
            For Each lvc_Char As Char In vvs_Text
                Select Case vvi_Type
                    Case CHAR_TYPE_SUJI
                        If lvc_Char < "0"c OrElse lvc_Char > "9"c Then Return False
                    Case CHAR_TYPE_HANKAKU_EISU
                        If Not ((lvc_Char >= "0"c AndAlso lvc_Char <= "9"c) OrElse (lvc_Char >= "A"c AndAlso lvc_Char <= "Z"c) _
                                OrElse (lvc_Char >= "a"c AndAlso lvc_Char <= "z"c)) Then Return False
                    Case Else
                        Throw New NotSupportedException("CheckCharType: type " & CStr(vvi_Type))
                End Select
            Next
            Return True
        End Function
    End Class

    ''' <summary>ライブラリのダイアログが読むデータベースファイルの場所。プログラムと同じく SMBCPBSF.ini を読む。</summary>
    Friend Module PCBankIni
        Private Const cms_INI As String = "SMBCPBSF.ini"

        ''' <summary>[Drive]Drive ＋ [Path]DBPath ＋ [Files]vvs_Key（既定値は cdz_Common.pfss_Syoki_A と同じ）</summary>
        Friend Function pfss_DBFile(ByVal vvs_Key As String, ByVal vvs_Default As String) As String
            Dim lvs_App As String = AppDomain.CurrentDomain.BaseDirectory
            If Not lvs_App.EndsWith("\") AndAlso Not lvs_App.EndsWith("/") Then lvs_App &= "\"
            Dim lvs_Drive As String = pnfs_Get("Drive", "Drive", lvs_App.Substring(0, 2))
            Dim lvs_Path As String = pnfs_Get("Path", "DBPath", lvs_App.Substring(2) & "DATA\")
            Return lvs_Drive & lvs_Path & pnfs_Get("Files", vvs_Key, vvs_Default)
        End Function

        Private Function pnfs_Get(ByVal vvs_Section As String, ByVal vvs_Key As String, ByVal vvs_Default As String) As String
            Dim lvs_File As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, cms_INI)
            If Not File.Exists(lvs_File) Then Return vvs_Default
            Dim lvs_Section As String = Nothing
            For Each lvs_Line As String In File.ReadAllLines(lvs_File)
                Dim t As String = lvs_Line.Trim()
                If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                    lvs_Section = t.Substring(1, t.Length - 2).Trim()
                ElseIf String.Equals(lvs_Section, vvs_Section, StringComparison.OrdinalIgnoreCase) AndAlso t.Contains("=") _
                       AndAlso Not t.StartsWith(";") _
                       AndAlso String.Equals(t.Substring(0, t.IndexOf("=")).Trim(), vvs_Key, StringComparison.OrdinalIgnoreCase) Then
                    Return t.Substring(t.IndexOf("=") + 1).Trim()
                End If
            Next
            Return vvs_Default
        End Function
    End Module
End Namespace
