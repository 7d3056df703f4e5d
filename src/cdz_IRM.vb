Option Strict Off
Option Explicit On

Imports PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' Holds the shared state and routines of a transfer-correction module. pfss_IR_Syoki reads the ini
''' settings, opens the Access database into vgo_IRDB and derives the user's six permission flags;
''' the other routines depend on that connection being open. The reconciliation routines keep 総振出金照合
''' and 総振残高照合 in step, grouping rows per HEAD_ID and date, and roll their differences up into
''' 総振らくらくヘッダ. Several report routines build SQL, store the row count and amount total in wk_合計件数
''' and wk_合計金額, then hand the rewound recordset to pfss_PrintReport. pffs_ChangeDBtoZEN writes a
''' 全銀-style fixed-length file through one file number by calling the header, data, trailer and end
''' record builders in that order, each padding or cutting its record to InfoDBZEN.RecSize.
''' </summary>
Module cdz_IRM
	''' <summary>
	''' Settings for one 全銀 file conversion. DBfno is the ID the record builders query by: 送信HEAD_ID
	''' normally, DATA_ID when vgs_Tesagyo is True. fileName is the output path and RecSize the
	''' width every record is padded or cut to. flgCRLF = 1 ends each record with a line break, and
	''' flgEOF = 1 adds Chr(26) after the end record.
	''' </summary>
	Public Structure InfoDBZEN
		Dim DBName As String
		Dim Syubetu As Integer
		Dim DBfno As Integer
		Dim fileName As String
		Dim RecSize As Integer
		Dim flgCRLF As Integer
		Dim flgEOF As Integer
	End Structure
	''' <summary>
	''' Transfer date that pfss_IR4_Update formats as yyyy/mm/dd and uses as the 振込日 filter whenever
	''' that routine's date condition argument is not blank.
	''' </summary>
	Public vgs_FuriDate As String
	''' <summary>
	''' Selects single-item mode in the 全銀 record builders: when True they read one 総振らくらくデータ row by
	''' DATA_ID instead of a whole 総振らくらく送信ヘッダ by 送信HEAD_ID. pfss_IR_Syoki resets it to False.
	''' </summary>
	Public vgs_Tesagyo As Boolean
	''' <summary>
	''' Set by pfss_IR_Syoki from position 1 of the user's permission string, or to '1' when
	''' permissions are not checked.
	''' </summary>
	Public vgs_Sec_Sinki As String
	Public vgs_Tyusyutu() As Integer
	''' <summary>
	''' Connection to the correction database, opened by pfss_IR_Syoki from the ini-derived path and
	''' used by the reconciliation, report and file routines here. pfss_AutoBackUp disposes it
	''' before copying the file.
	''' </summary>
	Public vgo_IRDB As Database
	''' <summary>
	''' Full path of that database file, with drive, folder and file name joined. pfss_AutoBackUp
	''' copies it and derives the default backup name from it.
	''' </summary>
	Public vgs_IRDB As String
	Public vgo_RK_AccDB As Database
	Public vgs_RK_AccDBName As String
	''' <summary>
	''' HEAD_ID of the header being worked on. pfss_IR5_Update, pfss_IR6_Update, pffs_TyokuzenWRT
	''' and pfss_HeadUpdate read it instead of taking the ID as an argument, so callers must set it
	''' first.
	''' </summary>
	Public vgs_FileNO As Integer
	Public vgs_SerialNO As Integer
	Public vgs_SousinNO As Integer
	Public vgs_UpdateFLG As Integer
	Public vgs_UnloadFLG As Integer
    Public vgs_KanriKey_Umu As Integer '管理者キー使用有無

    ''' <summary>
    ''' Reset to 0 by pfss_IR_Syoki each time the module is initialised.
    ''' </summary>
    Public vgs_KanriKeyFLG As Integer

    ''' <summary>
    ''' Row count and 振込金額 total of the report being printed. pfss_IR1_Update to pfss_IR4_Update
    ''' overwrite both just before each pfss_PrintReport call.
    ''' </summary>
    Public wk_合計件数 As Integer
    Public wk_合計金額 As Decimal


    ''' <summary>
    ''' Returns 1 and shows message 7064 when the text is longer than vrs_Length characters,
    ''' otherwise 0; a length exactly equal passes. Len counts characters, so a full-width character
    ''' counts as one. For example, 'ABCDE' against 4 gives 1, and against 5 gives 0.
    ''' </summary>
    Public Function pffs_CheckLength(ByRef vrs_CheckOBJ As String, _
                                ByRef vrs_Length As Integer) As Integer
        TraceLog.DebugLog(vgs_UserID, "開始")

        If Len(vrs_CheckOBJ) > vrs_Length Then
            '文字数がオーバーした場合の復帰コード
            pffs_CheckLength = 1
            pfss_ErrMsg(7064)

            TraceLog.DebugLog(vgs_UserID, "終了")
        Else
            '文字数がオーバーしていない場合の復帰コード
            pffs_CheckLength = 0

            TraceLog.DebugLog(vgs_UserID, "終了")
        End If
    End Function

	''' <summary>
	''' Exact-length check for optional fields. Blank or all-space input returns 0; any other input
	''' returns 1 unless its length equals vrs_Length. Unlike pffs_CheckLength no message is shown,
	''' so the caller must report the error. Len is taken on the untrimmed text, so with length 7,
	''' '123' gives 1 and '123456 ' (trailing space) gives 0.
	''' </summary>
	Public Function pffs_CheckLength2(ByRef vrs_CheckOBJ As String, _
								ByRef vrs_Length As Integer) As Integer
        TraceLog.DebugLog(vgs_UserID, "開始")

        If Trim(vrs_CheckOBJ) <> "" Then
            If Len(vrs_CheckOBJ) <> vrs_Length Then

				'文字列入力されていて文字数が規定文字数でない場合の復帰コード
				pffs_CheckLength2 = 1

                TraceLog.DebugLog(vgs_UserID, "終了")

                Exit Function
            End If
        End If

		'文字列入力されていない、または規定文字数である場合の復帰コード
		pffs_CheckLength2 = 0

        TraceLog.DebugLog(vgs_UserID, "終了")

	End Function
	
	''' <summary>
	''' Builds a sort key from the text outside the first '(' and the first ')' only, left-trimmed.
	''' '(株)ヤマダ' has '(' at position 1, so the text after ')' is kept, giving 'ヤマダ'. 'ヤマダ(株)' keeps
	''' the text before '(', also 'ヤマダ'. 'A(B)C' gives 'A', because when '(' is not first,
	''' everything from '(' onward is dropped, including text after the ')'.
	''' </summary>
	Public Function pffs_MakeSortKey(ByRef vrs_SrcText As String) As Object
		'"(" の位置
		Dim Key1 As Integer
		'")" の位置
		Dim Key2 As Integer
		
		'処理概要 (pffs_MakeSortKey)
		'   ソート用の文字列を作成します。
		'   括弧の外側の文字列を先頭の空白を除いて返します。
		
		'戻り値  String : インデックス文字列
		
		Key1 = InStr(vrs_SrcText, "(")
		
		If IsDBNull(Key1) Then
			Key1 = 0
		End If
		
		Key2 = InStr(vrs_SrcText, ")") 
		If IsDBNull(Key2) Then
			Key2 = 0
		End If
		
		' Neither bracket is present, so the whole text, left-trimmed, is the key.
		If (Key1 = 0 And Key2 = 0) Then
			pffs_MakeSortKey = LTrim(vrs_SrcText)
		ElseIf Key1 = 0 Then
			' Only ')' is present: the text after it is kept, so 'X)Y' gives 'Y'.
			If IsDBNull(Mid(vrs_SrcText, Key2 + 1)) Then
				pffs_MakeSortKey = LTrim(vrs_SrcText)
			Else
				pffs_MakeSortKey = LTrim(Mid(vrs_SrcText, Key2 + 1))
			End If
		ElseIf Key2 = 0 Then
			' Only '(' is present: the text before it is kept, so 'Y(X' gives 'Y'.
			If IsDBNull(Mid(vrs_SrcText, 1, Key1 - 1)) Then
				pffs_MakeSortKey = LTrim(vrs_SrcText)
			Else
				pffs_MakeSortKey = LTrim(Mid(vrs_SrcText, 1, Key1 - 1))
			End If
			
		ElseIf Key1 > Key2 Then 
			' ')' comes before '(' as in ')A(B': the text after the first ')' is kept, here 'A(B'.
			If IsDBNull(Mid(vrs_SrcText, Key2 + 1)) Then
				pffs_MakeSortKey = LTrim(Mid(vrs_SrcText, Key2 + 1))
			Else
				pffs_MakeSortKey = LTrim(Mid(vrs_SrcText, Key2 + 1))
			End If
		Else
			' Normal pair: a leading '(' means the bracketed prefix is skipped; otherwise
			' everything from '(' onward is dropped.
			If Key1 = 1 Then
				pffs_MakeSortKey = LTrim(Mid(vrs_SrcText, Key2 + 1))
			Else
				pffs_MakeSortKey = LTrim(Mid(vrs_SrcText, 1, Key1 - 1))
			End If
			
		End If
		
	End Function

    ''' <summary>
    ''' Initialises the session in a fixed order. It reads the administrator-key setting and key,
    ''' fills the six permission flags and resets the work flags. It then builds the database path
    ''' from the ini file and opens vgo_IRDB. It must run before any routine here that touches
    ''' vgo_IRDB or the permission flags.
    ''' </summary>
    Public Sub pfss_IR_Syoki()
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim vl_KanriKeyStr As String
        Dim vl_KanriKey As Object
        Dim vl_work1 As New VB6.FixedLengthString(101)
        Dim vl_work2 As New VB6.FixedLengthString(101)
        Dim vl_work3 As New VB6.FixedLengthString(21)
        Dim vl_DriveStr As String
        Dim vl_PathStr As String
        Dim vl_DriveLen As Integer
        Dim vl_GetStr As String
        Dim vl_RS As Recordset

        vgs_KanriKeyFLG = 0

        '管理者キー設定の有無によってメニューの表示を変える
        vgo_QD = vgo_DB.ViewsCommand("Q_IKM3_S管理者キー使用有無")
        ' The flag from this saved query decides whether an administrator key is needed.
        ' pfss_KanriKey_Check later reads the same vgs_KanriKey_Umu.
        vgo_RS = vgo_QD.Execute

        vgs_KanriKey_Umu = vgo_RS.Fields("管理者キー使用有無").Value

        ' Only when the key is in use is it read from the recordset, decrypted and handed to
        ' FMZ_0012.
        If vgs_KanriKey_Umu = 1 Then
            vgo_QD = vgo_DB.ViewsCommand("Q_IKM3_S管理者キー")
            vgo_RS = vgo_QD.Execute

            Call EBICDIC.pfss_fromRSToVariant(vgo_RS, "管理者キー", vl_KanriKey)
            Call Security.Decrypt(vl_KanriKey, "<DECRYPT_KEY>")
            ' The decrypted value is cut at its first NUL character, so only the characters before
            ' it become the key string.
            vl_KanriKey = Left(vl_KanriKey, vl_KanriKey.IndexOf(Chr(0)))
            vl_KanriKeyStr = vl_KanriKey
            FMZ_0012.Instance.KanriKey = vl_KanriKeyStr
        End If

        ' With vgs_SeqUmu '0', every permission is granted without reading the user table.
        If vgs_SeqUmu = "0" Then
            vgs_Sec_Sinki = "1"
            vgs_Sec_Sakusei = "1"
            vgs_Sec_Kakunin = "1"
            vgs_Sec_Soushin = "1"
            vgs_Sec_Syoukai = "1"
            vgs_Sec_Houkoku = "1"
        Else
            '権限の取得
            vl_GetStr = "SELECT らくらく訂正総振権限 FROM 暗証番号TBL"
            ' Single quotes in the user ID are doubled so the ID stays one string literal inside
            ' the SQL.
            vl_GetStr = vl_GetStr & " where ユーザーＩＤ = '" & Replace(vgs_UserID, "'", "''") & "'"

            vl_RS = vgo_DB.Execute(vl_GetStr)

            ' A user with no row in 暗証番号TBL gets '000000', denying all six functions.
            If vl_RS.RecordCount = 0 Then
                vgs_SeqKengen = "000000"
            Else
                ' The stored string is used as is. If it is shorter than six characters, Mid
                ' returns '' past its end and the missing flags become ''.
                vgs_SeqKengen = vl_RS.Fields("らくらく訂正総振権限").Value
            End If

            ' Each character of the six-character string feeds one flag by position. For example,
            ' '110100' grants 新規, 作成 and 送信 and denies 確認, 照会 and 報告.
            vgs_Sec_Sinki = Mid(vgs_SeqKengen, 1, 1)
            vgs_Sec_Sakusei = Mid(vgs_SeqKengen, 2, 1)
            vgs_Sec_Kakunin = Mid(vgs_SeqKengen, 3, 1)
            vgs_Sec_Soushin = Mid(vgs_SeqKengen, 4, 1)
            vgs_Sec_Syoukai = Mid(vgs_SeqKengen, 5, 1)
            vgs_Sec_Houkoku = Mid(vgs_SeqKengen, 6, 1)
            vl_RS.Close()
        End If

        ' Both work flags are reset, so a new session starts in send-header mode rather than
        ' single-item mode.
        vgs_UnloadFLG = 0
        vgs_Tesagyo = False

        '-★データベースオープン準備
        'Ｉｎｉファイルから接続情報を取得する

        'DBドライブ取得
        vl_DriveLen = GetPrivateProfileString("Drive", "Drive", "C:", vl_work1.Value, 100, "SMBCPBSF.ini")
        vl_DriveStr = AnsiUtils.AnsiLeftB(vl_work1.Value, vl_DriveLen)
        'DBパス取得
        vl_DriveLen = GetPrivateProfileString("Path", "DBPath", "\PBS_MSFB\Data\", vl_work2.Value, 100, "SMBCPBSF.ini")
        ' Drive and folder are concatenated directly, so the folder value must start and end with
        ' a backslash for the file name to be appended correctly.
        vl_PathStr = vl_DriveStr & AnsiUtils.AnsiLeftB(vl_work2.Value, vl_DriveLen)
        'DB名取得
        vl_DriveLen = GetPrivateProfileString("Files", "DBRKFileName", "らくらく.accdb", vl_work3.Value, 20, "SMBCPBSF.ini")

        ' Full path = drive & folder & file name; for example, 'C:' + '\Data\' + 'x.accdb' gives
        ' 'C:\Data\x.accdb'.
        vgs_IRDB = vl_PathStr & AnsiUtils.AnsiLeftB(vl_work3.Value, vl_DriveLen)
        ' Opens the ACE OLE DB connection for that file. The 通信情報TBL query is then created against
        ' it; if that fails, End stops the whole program, not only this routine.
        vgo_IRDB = New Database("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vgs_IRDB & ";Jet OLEDB:Database Password=<DB_PASSWORD>;")

        ' 通信情報TBLクエリ作成
        If cdz_Common2.pffs_CreateComQuery(vgs_MainDBName, vgo_IRDB, "通信情報TBL") = False Then
            ' 作成できない場合
            TraceLog.DebugLog(vgs_UserID, "終了")
            End
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Lets callers treat both settings alike. With the administrator key in use, the input dialog
    ''' on FMZ_0012 is shown. Otherwise ButtonResult is set to vbOK, so a caller that checks
    ''' ButtonResult proceeds. Depends on vgs_KanriKey_Umu set by pfss_IR_Syoki.
    ''' </summary>
    Public Sub pfss_KanriKey_Check()
        TraceLog.DebugLog(vgs_UserID, "開始")

        If vgs_KanriKey_Umu = 1 Then
            FMZ_0012.Instance.ShowKanriKeyInput()
        Else
            FMZ_0012.Instance.ButtonResult = vbOK
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Runs one non-query statement on vgo_IRDB. Errors are not raised to the caller: each handler
    ''' logs the message, shows a message box and resumes at the next statement. The caller
    ''' therefore cannot tell whether the statement ran.
    ''' </summary>
    Public Sub pnss_DBExecIR(ByRef vrs_SQL As String)
        Dim vl_Error As Integer

        On Error GoTo pnss_DBExecIRRtn

        ' vl_Error becomes True (-1) once a handler has run; Not -1 is 0, so the following steps
        ' are then skipped.
        If Not vl_Error Then

            ' The handler is switched just before the execute, so a failing statement shows the
            ' table-open message rather than the database-open one.
            On Error GoTo pnss_DBExecIRRtn_1

            vgo_IRDB.ExecuteNonQuery(vrs_SQL, True)

            If Not vl_Error Then

                On Error GoTo pnss_DBExecIRRtn_2

            End If
        End If

        ' Error handling is cleared before the normal exit so the handlers below are reached only
        ' through an error.
        On Error GoTo 0

        Exit Sub

' Each label sets vl_Error, logs the error, shows its own message, and then Resume Next continues
' after the statement that failed.
pnss_DBExecIRRtn:
        vl_Error = True
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        MsgBox("データベースを開くことができません。", MsgBoxStyle.Exclamation)
        Resume Next
pnss_DBExecIRRtn_1:
        vl_Error = True
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        MsgBox("テーブルを開くことができません。", MsgBoxStyle.Exclamation)
        Resume Next
pnss_DBExecIRRtn_2:
        vl_Error = True
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        MsgBox("テーブルを編集できません。", MsgBoxStyle.Exclamation)
        Resume Next

    End Sub

    ''' <summary>
    ''' Records one withdrawal for a header and date in 総振出金照合 inside one transaction. Rows of a
    ''' date carry sequence numbers 1, 2, ... plus a sequence-99 '合計' row that pfss_SyukkinSUM later
    ''' fills with totals. The first entry for a date creates row 1 and the 99 row. Later entries
    ''' fill the first detail row still missing the value, or add a row after the last one. Any
    ''' error rolls back and is only logged.
    ''' </summary>
    Public Function pfss_SyukkinSave(ByVal vms_HDNumber As Integer, _
                               ByVal vms_Hiduke As Date, _
                               ByVal vms_Furikomi As Decimal, _
                               ByVal vms_Flg As Boolean, _
                               ByVal vms_Kensu As Integer, _
                               ByVal vms_DATAID As Integer, _
                               ByVal vms_S_HEADID As Integer)
        TraceLog.DebugLog(vgs_UserID, "開始")

        Try

            Dim vl_CheckFlg As Boolean
            Dim vl_SQLStr As String
            Dim vl_FreeSeqNum As Integer
            Dim vl_Recordset As Recordset

            'DBコネクションON
            vgo_IRDB.BeginTrans()

            'ヘッダＩＤをキーとして、まだ出金日付が確認日付テーブルにない場合
            vl_CheckFlg = False

            ' Rows come back ordered by sequence number, so the 99 total row follows the detail
            ' rows and ends each scan below.
            vl_SQLStr = "select * from 総振出金照合 where 日付 = #" & VB6.Format(vms_Hiduke, "yyyy/mm/dd") & "# and HEAD_ID = " & vms_HDNumber & " order by シーケンス番号"
            vl_Recordset = vgo_IRDB.Execute(vl_SQLStr)

            ' No rows yet for this header and date: create detail row 1 and the total row.
            If vl_Recordset.RecordCount = 0 Then

                vl_Recordset.AddNew(True)
                'ヘッダＩＤ
                vl_Recordset.Fields("HEAD_ID").Value = vms_HDNumber
                '日付
                vl_Recordset.Fields("日付").Value = vms_Hiduke
                '表示用日付
                vl_Recordset.Fields("表示用日付").Value = VB6.Format(vms_Hiduke, "yyyy/mm/dd")
                'シーケンス番号
                vl_Recordset.Fields("シーケンス番号").Value = 1


                ' A True vms_Flg marks a PC-side entry, which fills PC件数 and PC出金金額.
                If vms_Flg = True Then
                    'ＰＣ件数
                    vl_Recordset.Fields("PC件数").Value = vms_Kensu
                    'ＰＣ出金金額
                    vl_Recordset.Fields("PC出金金額").Value = vms_Furikomi
                End If
                '送信
                If vms_DATAID > 0 Then
                    ' A positive DATA_ID links the row to one data item; failing that, a positive
                    ' vms_S_HEADID links it to a send header. With neither, the amount is stored
                    ' as the bank-side withdrawal.
                    vl_Recordset.Fields("DATA_ID").Value = vms_DATAID
                Else
                    If vms_S_HEADID > 0 Then
                        vl_Recordset.Fields("送信HEAD_ID").Value = vms_S_HEADID
                    Else
                        '銀行出金金額
                        vl_Recordset.Fields("銀行出金金額").Value = vms_Furikomi
                    End If
                End If
                vl_Recordset.Update()

                ' The total row has display date '合計' and sequence 99. It starts empty and is
                ' filled by pfss_SyukkinSUM.
                vl_Recordset.AddNew(True)
                'ヘッダＩＤ
                vl_Recordset.Fields("HEAD_ID").Value = vms_HDNumber
                '日付
                vl_Recordset.Fields("日付").Value = vms_Hiduke
                '表示用日付
                vl_Recordset.Fields("表示用日付").Value = "合計"
                'シーケンス番号
                vl_Recordset.Fields("シーケンス番号").Value = 99
                vl_Recordset.Update()
            Else
                ' vl_FreeSeqNum counts the scanned detail rows, so when a scan ends without a free
                ' slot it holds the next sequence number.
                vl_FreeSeqNum = 1
                If vms_Flg = True Then

                    ' Finds the first detail row with no PC件数 and fills it. For example, if rows 1
                    ' and 2 are both filled and then row 99 follows, the scan stops at 99 with
                    ' vl_FreeSeqNum 3, and a new row 3 is added below.
                    While vl_Recordset.Fields("シーケンス番号").Value <> 99 And vl_Recordset.EOF = False

                        If IsDBNull(vl_Recordset.Fields("PC件数").Value) = True Then
                            'ＰＣ件数
                            vl_Recordset.Fields("PC件数").Value = vms_Kensu
                            'ＰＣ出金金額
                            vl_Recordset.Fields("PC出金金額").Value = vms_Furikomi
                            '送信
                            If vms_DATAID > 0 Then
                                vl_Recordset.Fields("DATA_ID").Value = vms_DATAID
                            Else
                                If vms_S_HEADID > 0 Then
                                    vl_Recordset.Fields("送信HEAD_ID").Value = vms_S_HEADID
                                End If
                            End If

                            vl_Recordset.Update()
                            vl_CheckFlg = True
                            Exit While
                        End If
                        vl_FreeSeqNum = vl_FreeSeqNum + 1
                        vl_Recordset.MoveNext()
                    End While
                    ' No empty PC slot was found, so a new detail row is added with the next
                    ' sequence number and a blank display date.
                    If vl_CheckFlg = False Then
                        vl_Recordset.AddNew(True)
                        'ヘッダＩＤ
                        vl_Recordset.Fields("HEAD_ID").Value = vms_HDNumber
                        '日付
                        vl_Recordset.Fields("日付").Value = vms_Hiduke
                        '表示用日付
                        vl_Recordset.Fields("表示用日付").Value = ""
                        'シーケンス番号
                        vl_Recordset.Fields("シーケンス番号").Value = vl_FreeSeqNum
                        'ＰＣ件数
                        vl_Recordset.Fields("PC件数").Value = vms_Kensu
                        'ＰＣ出金金額
                        vl_Recordset.Fields("PC出金金額").Value = vms_Furikomi
                        '送信
                        If vms_DATAID > 0 Then
                            vl_Recordset.Fields("DATA_ID").Value = vms_DATAID
                        Else
                            If vms_S_HEADID > 0 Then
                                vl_Recordset.Fields("送信HEAD_ID").Value = vms_S_HEADID
                            End If
                        End If
                        vl_Recordset.Update()
                    End If

                    ' Reset and rewind so the bank-side scan below starts again from row 1.
                    vl_CheckFlg = False
                    vl_FreeSeqNum = 1
                    vl_Recordset.MoveFirst()
                End If
                ' A negative vms_S_HEADID marks a bank-side amount. It goes into the first row
                ' whose 銀行出金金額 is empty, or into a new row numbered the same way as on the PC
                ' side.
                If vms_S_HEADID < 0 Then
                    While vl_Recordset.Fields("シーケンス番号").Value <> 99 And vl_Recordset.EOF = False

                        If IsDBNull(vl_Recordset.Fields("銀行出金金額").Value) = True Then
                            '銀行出金金額
                            vl_Recordset.Fields("銀行出金金額").Value = vms_Furikomi
                            vl_Recordset.Update()
                            vl_CheckFlg = True
                            Exit While
                        End If
                        vl_FreeSeqNum = vl_FreeSeqNum + 1
                        vl_Recordset.MoveNext()
                    End While
                    If vl_CheckFlg = False Then
                        vl_Recordset.AddNew(True)
                        'ヘッダＩＤ
                        vl_Recordset.Fields("HEAD_ID").Value = vms_HDNumber
                        '日付
                        vl_Recordset.Fields("日付").Value = vms_Hiduke
                        '表示用日付
                        vl_Recordset.Fields("表示用日付").Value = ""
                        'シーケンス番号
                        vl_Recordset.Fields("シーケンス番号").Value = vl_FreeSeqNum
                        '銀行出金金額
                        vl_Recordset.Fields("銀行出金金額").Value = vms_Furikomi
                        vl_Recordset.Update()
                    End If
                End If
            End If
            ' Commit happens only after every row is written; the Catch below rolls back instead,
            ' undoing all rows added or changed.
            vl_Recordset.Close()
            vgo_IRDB.CommitTrans()

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            vgo_IRDB.RollbackTrans()

        End Try


        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function

    ''' <summary>
    ''' Recalculates running counts and PC balances over the whole 総振残高照合 table in one transaction.
    ''' Rows are walked by HEAD_ID, date and 金額種類コード, so each date's opening (0), deposit (1) and
    ''' withdrawal (2) rows come before its balance row (3). Example: code 0 with count 5 and
    ''' balance 100000, code 1 with 2 and 30000, and code 2 with 3 and -50000 leave code 3 with
    ''' count 4 and balance 80000. A bank balance of 80000 then gives 差額 0.
    ''' </summary>
    Public Sub pfss_ZandakaKeisan()
        TraceLog.DebugLog(vgs_UserID, "開始")

        Try

            Dim vl_SQLStr As String
            Dim vl_Recordset As Recordset
            Dim vl_Seq As Integer
            Dim vl_Val_PCZan As Decimal
            Dim vl_Val_SAGAKU As Decimal
            Dim vl_HDID As Integer

            'DBコネクションON
            vgo_IRDB.BeginTrans()

            '出金日付順に並び変える
            vl_SQLStr = "Select * from 総振残高照合 order by HEAD_ID, 日付, 金額種類コード"
            vl_Recordset = vgo_IRDB.Execute(vl_SQLStr)

            vl_Seq = 0
            vl_Val_PCZan = 0

            If vl_Recordset.RecordCount <> 0 Then
                vl_Recordset.MoveFirst()
                ' Starts tracking with the first row's header, so the first row is not treated as
                ' a header change.
                vl_HDID = vl_Recordset.Fields("HEAD_ID").Value
                While vl_Recordset.EOF = False

                    ' The running values restart at 0 whenever HEAD_ID changes, so balances never
                    ' carry from one header to another.
                    If vl_HDID <> vl_Recordset.Fields("HEAD_ID").Value Then
                        vl_Seq = 0
                        vl_Val_PCZan = 0
                        vl_HDID = vl_Recordset.Fields("HEAD_ID").Value
                    End If

                    ' Within a header the totals carry across dates, so the next date's balance
                    ' row continues from this one unless that date has its own code 0 row.
                    Select Case (vl_Recordset.Fields("金額種類コード").Value)
                        ' An opening-balance row replaces the running values instead of adding to
                        ' them.
                        Case 0
                            '金額種類コード:直前残高
                            vl_Seq = vl_Recordset.Fields("PC件数").Value
                            vl_Val_PCZan = vl_Recordset.Fields("PC残高").Value
                        ' Deposits add their count and balance, with empty values counted as 0. 差額
                        ' is PC残高 minus 銀行残高 and is written only when the bank value is present.
                        Case 1

                            '金額種類コード:入金金額
                            '件数
                            vl_Seq = vl_Seq + IIf(IsDBNull(vl_Recordset.Fields("PC件数").Value), 0, vl_Recordset.Fields("PC件数").Value)
                            'PC残高
                            vl_Val_PCZan = vl_Val_PCZan + IIf(IsDBNull(vl_Recordset.Fields("PC残高").Value), 0, vl_Recordset.Fields("PC残高").Value)

                            'PC残高 - 銀行残高
                            If IsDBNull(vl_Recordset.Fields("銀行残高").Value) = False Then
                                vl_Val_SAGAKU = vl_Recordset.Fields("PC残高").Value - vl_Recordset.Fields("銀行残高").Value
                                vl_Recordset.Fields("差額").Value = vl_Val_SAGAKU
                            End If


                        ' Withdrawals subtract their count but add PC残高, because pffs_ZandakaWRT
                        ' stores withdrawal amounts as negative numbers.
                        Case 2
                            '金額種類コード:出金金額
                            '件数
                            vl_Seq = vl_Seq - IIf(IsDBNull(vl_Recordset.Fields("PC件数").Value), 0, vl_Recordset.Fields("PC件数").Value)
                            'PC残高
                            vl_Val_PCZan = vl_Val_PCZan + IIf(IsDBNull(vl_Recordset.Fields("PC残高").Value), 0, vl_Recordset.Fields("PC残高").Value)

                            'PC残高 - 銀行残高
                            If IsDBNull(vl_Recordset.Fields("銀行残高").Value) = False Then
                                vl_Val_SAGAKU = vl_Recordset.Fields("PC残高").Value - vl_Recordset.Fields("銀行残高").Value
                                vl_Recordset.Fields("差額").Value = vl_Val_SAGAKU
                            End If
                        ' The balance row receives the accumulated count and balance, and its 差額
                        ' again uses PC minus bank.
                        Case 3
                            '金額種類コード:残高
                            'PC件数
                            vl_Recordset.Fields("PC件数").Value = vl_Seq
                            'ＰＣ残高
                            vl_Recordset.Fields("PC残高").Value = vl_Val_PCZan

                            'ＰＣ残高 - 銀行残高
                            If IsDBNull(vl_Recordset.Fields("銀行残高").Value) = False Then
                                vl_Val_SAGAKU = vl_Recordset.Fields("PC残高").Value - vl_Recordset.Fields("銀行残高").Value
                                vl_Recordset.Fields("差額").Value = vl_Val_SAGAKU
                            End If
                    End Select

                    ' Every row is written back, changed or not, before moving on.
                    vl_Recordset.Update()
                    vl_Recordset.MoveNext()
                End While
            End If
            vl_Recordset.Close()
            vgo_IRDB.CommitTrans()

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            vgo_IRDB.RollbackTrans()

        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Prints report AR_IR006 of the transfer-header work table from the main database vgo_DB, not
    ''' vgo_IRDB. Wk_Jyouken is placed as raw SQL after WHERE, so it must be a valid condition or
    ''' blank. The form is disabled with a wait cursor while printing and restored to its saved
    ''' state on success or error.
    ''' </summary>
    Public Sub pfss_IK2_Update(ByRef Wk_Form As System.Windows.Forms.Form, _
                                ByRef Wk_Jyouken As String)
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim VL_RS As Recordset
        Dim vl_sqlstr As String
        Dim Wk_Enable As Boolean

        ' The form's current Enabled state is saved so both the success and error paths put back
        ' exactly that state rather than forcing it on.
        Wk_Enable = Wk_Form.Enabled

        Try

            'SQL設定
            vl_sqlstr = " SELECT DISTINCTROW"
            vl_sqlstr = vl_sqlstr & " Ｗ振込ＨＴTBL.ID, Ｗ振込ＨＴTBL.種別コード,"
            vl_sqlstr = vl_sqlstr & " Ｗ振込ＨＴTBL.依頼人コード, Ｗ振込ＨＴTBL.依頼人名カナ,"
            ' 指定月 takes the first two characters of 取組日, drops a leading zero with val and
            ' right-aligns in two places with '@@'; '0315' gives ' 3'.
            vl_sqlstr = vl_sqlstr & " Format(val(Left([取組日],2)),""@@"") AS 指定月,"
            ' 指定日 does the same with characters 3 and 4, so '0315' gives '15'.
            vl_sqlstr = vl_sqlstr & " Format(val(Mid([取組日],3,2)),""@@"") AS 指定日,"
            vl_sqlstr = vl_sqlstr & " Ｗ振込ＨＴTBL.取組日 , Ｗ振込ＨＴTBL.仕向銀行コード,"
            vl_sqlstr = vl_sqlstr & " Ｗ振込ＨＴTBL.仕向銀行名カナ , Ｗ振込ＨＴTBL.仕向支店コード,"
            vl_sqlstr = vl_sqlstr & " Ｗ振込ＨＴTBL.仕向支店名カナ , Ｗ振込ＨＴTBL.預金種目,"
            ' Format with '0' shows the account number as plain digits without padding.
            vl_sqlstr = vl_sqlstr & " Format(Ｗ振込ＨＴTBL.口座番号,'0') AS 口座番号 , Ｗ振込ＨＴTBL.データ合計件数,"
            vl_sqlstr = vl_sqlstr & " Ｗ振込ＨＴTBL.合計金額 , CS預金種目.内容"
            ' The LEFT JOIN keeps headers whose account type has no entry in CS預金種目; their 内容 is
            ' then NULL.
            vl_sqlstr = vl_sqlstr & " FROM Ｗ振込ＨＴTBL LEFT JOIN CS預金種目 ON Ｗ振込ＨＴTBL.預金種目 = CS預金種目.コード"

            ' A blank condition prints every header.
            If Trim(Wk_Jyouken) <> "" Then
                vl_sqlstr = vl_sqlstr & " where " & Wk_Jyouken
            End If

            vl_sqlstr = vl_sqlstr & " order by Ｗ振込ＨＴTBL.ID"

            ' 情報を読込む
            VL_RS = vgo_DB.Execute(vl_sqlstr)

            ' データが0件の場合
            If VL_RS.RecordCount = 0 Then

                ' レコードセットを閉じる
                VL_RS.Close()

                ' With no rows, nothing is printed and the form is never disabled.
                TraceLog.DebugLog(vgs_UserID, "終了")

                Exit Sub

            End If

            'フォームオフ
            Wk_Form.Enabled = False
            Wk_Form.Cursor = System.Windows.Forms.Cursors.WaitCursor

            '帳票出力
            Dim frP As AR_IR006
            frP = New AR_IR006
            ' pfss_PrintReport receives the recordset still positioned on its first row.
            Call pfss_PrintReport(frP, VL_RS, "21", 0)

            'フォームオン
            Wk_Form.Enabled = Wk_Enable
            Wk_Form.Cursor = System.Windows.Forms.Cursors.Default
            TraceLog.DebugLog(vgs_UserID, "終了")

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            TraceLog.DebugLog(vgs_UserID, "終了")

            'フォームオン
            Wk_Form.Enabled = Wk_Enable
            Wk_Form.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' Prints report AR_IR007: the same header columns as pfss_IK2_Update plus each header's detail
    ''' rows from Ｗ総振ＤTBL, ordered by header ID then detail ID. Headers without details still appear
    ''' once because of the LEFT JOIN. Condition, empty-result and form handling follow
    ''' pfss_IK2_Update.
    ''' </summary>
    Public Sub pfss_IK3_Update(ByRef Wk_Form As System.Windows.Forms.Form, _
                                ByRef Wk_Jyouken As String)
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim VL_RS As Recordset
        Dim vl_sqlstr As String
        Dim Wk_Enable As Boolean

        Wk_Enable = Wk_Form.Enabled

        Try

            'SQL設定
            vl_sqlstr = " SELECT DISTINCTROW"
            vl_sqlstr = vl_sqlstr & " Ｗ振込ＨＴTBL.ID, Ｗ振込ＨＴTBL.種別コード,"
            vl_sqlstr = vl_sqlstr & " Ｗ振込ＨＴTBL.依頼人コード, Ｗ振込ＨＴTBL.依頼人名カナ,"
            vl_sqlstr = vl_sqlstr & " Format(val(Left([取組日],2)),""@@"") AS 指定月,"
            vl_sqlstr = vl_sqlstr & " Format(val(Mid([取組日],3,2)),""@@"") AS 指定日,"
            vl_sqlstr = vl_sqlstr & " Ｗ振込ＨＴTBL.取組日, Ｗ振込ＨＴTBL.仕向銀行コード,"
            vl_sqlstr = vl_sqlstr & " Ｗ振込ＨＴTBL.仕向銀行名カナ, Ｗ振込ＨＴTBL.仕向支店コード,"
            vl_sqlstr = vl_sqlstr & " Ｗ振込ＨＴTBL.仕向支店名カナ, Ｗ振込ＨＴTBL.預金種目,"
            vl_sqlstr = vl_sqlstr & " Format([Ｗ振込ＨＴTBL].[口座番号],""0"") AS 仕向口座番号,"
            vl_sqlstr = vl_sqlstr & " Ｗ振込ＨＴTBL.データ合計件数, Ｗ振込ＨＴTBL.合計金額,"
            vl_sqlstr = vl_sqlstr & " CS預金種目.内容,"
            vl_sqlstr = vl_sqlstr & " Ｗ総振ＤTBL.ID, Ｗ総振ＤTBL.被仕向銀行コード,"
            vl_sqlstr = vl_sqlstr & " Ｗ総振ＤTBL.被仕向銀行名カナ, Ｗ総振ＤTBL.被仕向支店コード,"
            vl_sqlstr = vl_sqlstr & " Ｗ総振ＤTBL.被仕向支店名カナ, Ｗ総振ＤTBL.預金種目,"
            vl_sqlstr = vl_sqlstr & " Format([Ｗ総振ＤTBL].[口座番号],""0"") AS 被仕向口座番号,"
            vl_sqlstr = vl_sqlstr & " Ｗ総振ＤTBL.受取人名カナ, Ｗ総振ＤTBL.振込金額,"
            vl_sqlstr = vl_sqlstr & " Ｗ総振ＤTBL.振込指定区分, Ｗ総振ＤTBL.識別コード,"
            vl_sqlstr = vl_sqlstr & " CS預金種目_1.内容,"
            ' 受取人番号２欄 shows 依頼人番号 when 受取人番号２ is empty, otherwise 受取人番号２ followed by '*'.
            vl_sqlstr = vl_sqlstr & " IIf(IsNull([受取人番号２]),[依頼人番号],[受取人番号２] & ""*"") AS 受取人番号２欄,"
            ' 依頼人明細欄 prefers 依頼人明細. Without it, the EDI detail is shown wrapped in '<' and '>',
            ' and with neither the field is ''.
            vl_sqlstr = vl_sqlstr & " IIf(IsNull([依頼人明細]),IIf(IsNull([ＥＤＩ明細]),"""",""<"" & [ＥＤＩ明細] & "">""),[依頼人明細]) AS 依頼人明細欄,"
            vl_sqlstr = vl_sqlstr & " Ｗ総振ＤTBL.受取人番号１,"
            ' 付加 is '' when there is no 依頼人明細, '後' when 付加位置 is '0', and '前' for any other value.
            vl_sqlstr = vl_sqlstr & " IIf(IsNull([依頼人明細]),"""",IIf([付加位置]=""0"",""後"",""前"")) AS 付加,"
            vl_sqlstr = vl_sqlstr & " Ｗ総振ＤTBL.付加位置"
            vl_sqlstr = vl_sqlstr & " FROM ((Ｗ振込ＨＴTBL LEFT JOIN Ｗ総振ＤTBL ON Ｗ振込ＨＴTBL.ID = Ｗ総振ＤTBL.DID)"
            vl_sqlstr = vl_sqlstr & " LEFT JOIN CS預金種目 ON Ｗ振込ＨＴTBL.預金種目 = CS預金種目.コード)"
            ' CS預金種目 is joined twice: once for the header's account type and, as CS預金種目_1, once
            ' for the detail's.
            vl_sqlstr = vl_sqlstr & " LEFT JOIN CS預金種目 AS CS預金種目_1 ON Ｗ総振ＤTBL.預金種目 = CS預金種目_1.コード"

            If Trim(Wk_Jyouken) <> "" Then
                vl_sqlstr = vl_sqlstr & " where " & Wk_Jyouken
            End If
            vl_sqlstr = vl_sqlstr & " order by Ｗ振込ＨＴTBL.ID,Ｗ総振ＤTBL.ID"

            ' 情報を読込む
            VL_RS = vgo_DB.Execute(vl_sqlstr)

            ' データが0件の場合
            If VL_RS.RecordCount = 0 Then

                ' レコードセットを閉じる
                VL_RS.Close()

                TraceLog.DebugLog(vgs_UserID, "終了")

                Exit Sub

            End If

            'フォームオフ
            Wk_Form.Enabled = False
            Wk_Form.Cursor = System.Windows.Forms.Cursors.WaitCursor

            '帳票出力
            Dim frP As AR_IR007
            frP = New AR_IR007
            Call pfss_PrintReport(frP, VL_RS, "21", 0)

            'フォームオン
            Wk_Form.Enabled = Wk_Enable
            Wk_Form.Cursor = System.Windows.Forms.Cursors.Default

            TraceLog.DebugLog(vgs_UserID, "終了")

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            TraceLog.DebugLog(vgs_UserID, "終了")

            'フォームオン
            Wk_Form.Enabled = Wk_Enable
            Wk_Form.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Prints the correction list for one HEAD_ID (Wk_No) from vgo_IRDB, leaving out cancelled
    ''' rows. Wk_Jyouken is appended after the built WHERE, so it must be '' or start with ' AND'.
    ''' Wk_Sort always follows ' order by', so it must not be blank. Wk_Size 0 prints AR_IR001, and
    ''' any other value AR_IR002.
    ''' </summary>
    Public Sub pfss_IR1_Update(ByRef Wk_Form As System.Windows.Forms.Form,
                               ByRef Wk_No As Integer, _
                                ByRef Wk_Sort As String, _
                                ByRef Wk_Jyouken As String,
                                ByRef Wk_Size As Integer)
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim VL_RS As Recordset
        Dim vl_sqlstr As String
        Dim Wk_Enable As Boolean

        ' Saved so both exits restore the caller's Enabled state.
        Wk_Enable = Wk_Form.Enabled

        Try

            'SQL設定
            vl_sqlstr = "SELECT 総振らくらくヘッダ.HEAD_ID, 総振らくらくヘッダ.依頼人コード, 総振らくらくヘッダ.依頼人名カナ, "
            vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.仕向銀行コード, 総振らくらくヘッダ.仕向銀行名カナ, "
            vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.仕向支店コード, 総振らくらくヘッダ.仕向支店名カナ, "
            vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.口座番号 AS 仕向口座番号, CSらくらく科目.内容, "
            vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.ソート順Ｄ, CS振込不能事由.内容, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.DATA_ID, 総振らくらくデータ.訂正方法表示文言, 総振らくらくデータ.振込日, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.当初会社コード, 総振らくらくデータ.当初振込日, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.入金日, 総振らくらくデータ.当初被仕向銀行コード, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.当初被仕向銀行名カナ, 総振らくらくデータ.当初被仕向支店コード, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.当初被仕向支店名カナ, CSらくらく科目（振込先）.内容, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.当初口座番号, 総振らくらくデータ.当初受取人名カナ, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.被仕向銀行コード, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.被仕向銀行名カナ, 総振らくらくデータ.被仕向支店コード, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.被仕向支店名カナ, 科目.内容, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.口座番号, 総振らくらくデータ.受取人名カナ, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.振込金額, 総振らくらくデータ.受取人番号１, 総振らくらくデータ.受取人番号２, "
            vl_sqlstr = vl_sqlstr & "CS訂正方法.内容  "
            vl_sqlstr = vl_sqlstr & "FROM (((((総振らくらくヘッダ LEFT JOIN 総振らくらくデータ ON 総振らくらくヘッダ.HEAD_ID = 総振らくらくデータ.HEAD_ID) "
            vl_sqlstr = vl_sqlstr & "LEFT JOIN CSらくらく科目 ON 総振らくらくヘッダ.預金種目 = CSらくらく科目.コード) "
            vl_sqlstr = vl_sqlstr & "LEFT JOIN CSらくらく科目（振込先） ON 総振らくらくデータ.当初預金種目 = CSらくらく科目（振込先）.コード) "
            ' The code table CSらくらく科目（振込先） is joined twice: for the original account type, and,
            ' aliased as 科目, for the current one.
            vl_sqlstr = vl_sqlstr & "LEFT JOIN CSらくらく科目（振込先） as 科目 ON 総振らくらくデータ.預金種目 = 科目.コード) "
            vl_sqlstr = vl_sqlstr & "LEFT JOIN CS振込不能事由 ON 総振らくらくデータ.振込不能事由 = CS振込不能事由.コード) "
            vl_sqlstr = vl_sqlstr & "LEFT JOIN CS訂正方法 ON 総振らくらくデータ.訂正方法 = CS訂正方法.コード"
            vl_sqlstr = vl_sqlstr & " where 総振らくらくヘッダ.HEAD_ID = " & Wk_No

            '取消区分(9、NULL)
            vl_sqlstr = vl_sqlstr & " AND 総振らくらくデータ.取消区分 <> 9 "

            ' The 取消区分 condition tests a data column, so headers with no data rows, which the LEFT
            ' JOIN would otherwise keep, are dropped too.
            vl_sqlstr = vl_sqlstr & Wk_Jyouken

            vl_sqlstr = vl_sqlstr & " order by " & Wk_Sort

            ' 情報を読込む
            VL_RS = vgo_IRDB.Execute(vl_sqlstr)
            ' データが0件の場合
            If VL_RS.RecordCount = 0 Then

                ' レコードセットを閉じる
                VL_RS.Close()

                TraceLog.DebugLog(vgs_UserID, "終了")

                Exit Sub

            End If

            ' The totals are taken before printing: the count from RecordCount and the sum of 振込金額
            ' over every row.
            wk_合計件数 = VL_RS.RecordCount
            wk_合計金額 = 0

            Do Until VL_RS.EOF

                wk_合計金額 = wk_合計金額 + VL_RS.Fields("振込金額").Value

                VL_RS.MoveNext()

            Loop

            ' Rewinds after the summing pass so the report reads from the first row.
            VL_RS.MoveFirst()

            'フォームオフ
            Wk_Form.Enabled = False
            Wk_Form.Cursor = System.Windows.Forms.Cursors.WaitCursor

            Dim frP1 As AR_IR002
            frP1 = New AR_IR002
            Dim frP2 As AR_IR001
            frP2 = New AR_IR001

            If Wk_Size = 0 Then
                '帳票出力
                Call pfss_PrintReport(frP2, VL_RS, "21", 0)
            Else
                '帳票出力
                Call pfss_PrintReport(frP1, VL_RS, "21", 0)
            End If


            'フォームオン
            Wk_Form.Enabled = Wk_Enable
            Wk_Form.Cursor = System.Windows.Forms.Cursors.Default
            TraceLog.DebugLog(vgs_UserID, "終了")

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            TraceLog.DebugLog(vgs_UserID, "終了")

            'フォームオン
            Wk_Form.Enabled = Wk_Enable
            Wk_Form.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Same selection as pfss_IR1_Update, but without the current-recipient columns and with 取消区分
    ''' added; it is printed as AR_IR003. Argument rules for Wk_Jyouken and Wk_Sort are the same.
    ''' Here the form is disabled before the totals are summed, so the wait cursor also covers that
    ''' pass.
    ''' </summary>
    Public Sub pfss_IR2_Update(ByRef Wk_Form As System.Windows.Forms.Form, _
                               ByRef Wk_No As Integer, _
                                ByRef Wk_Sort As String, _
                                ByRef Wk_Jyouken As String)
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim VL_RS As Recordset
        Dim vl_sqlstr As String
        Dim Wk_Enable As Boolean

        Wk_Enable = Wk_Form.Enabled

        Try

            'SQL設定
            vl_sqlstr = "SELECT 総振らくらくヘッダ.HEAD_ID, 総振らくらくヘッダ.依頼人コード, 総振らくらくヘッダ.依頼人名カナ, "
            vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.仕向銀行コード, 総振らくらくヘッダ.仕向銀行名カナ, "
            vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.仕向支店コード, 総振らくらくヘッダ.仕向支店名カナ, "
            vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.口座番号 AS 仕向口座番号, CSらくらく科目.内容, "
            vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.ソート順Ｄ, CS振込不能事由.内容, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.DATA_ID, 総振らくらくデータ.訂正方法表示文言, 総振らくらくデータ.振込日, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.当初会社コード, 総振らくらくデータ.当初振込日, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.入金日, 総振らくらくデータ.当初被仕向銀行コード, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.当初被仕向銀行名カナ, 総振らくらくデータ.当初被仕向支店コード, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.当初被仕向支店名カナ, CSらくらく科目（振込先）.内容, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.当初口座番号, 総振らくらくデータ.当初受取人名カナ, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.振込金額, 総振らくらくデータ.受取人番号１, 総振らくらくデータ.受取人番号２, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.取消区分, CS訂正方法.内容 "
            vl_sqlstr = vl_sqlstr & "FROM ((((総振らくらくヘッダ LEFT JOIN 総振らくらくデータ ON 総振らくらくヘッダ.HEAD_ID = 総振らくらくデータ.HEAD_ID) "
            vl_sqlstr = vl_sqlstr & "LEFT JOIN CSらくらく科目 ON 総振らくらくヘッダ.預金種目 = CSらくらく科目.コード) "
            vl_sqlstr = vl_sqlstr & "LEFT JOIN CSらくらく科目（振込先） ON 総振らくらくデータ.当初預金種目 = CSらくらく科目（振込先）.コード) "
            vl_sqlstr = vl_sqlstr & "LEFT JOIN CS振込不能事由 ON 総振らくらくデータ.振込不能事由 = CS振込不能事由.コード) "
            vl_sqlstr = vl_sqlstr & "LEFT JOIN CS訂正方法 ON 総振らくらくデータ.訂正方法 = CS訂正方法.コード"
            vl_sqlstr = vl_sqlstr & " where 総振らくらくヘッダ.HEAD_ID = " & Wk_No
            vl_sqlstr = vl_sqlstr & " AND 総振らくらくデータ.取消区分 <> 9 "
            vl_sqlstr = vl_sqlstr & Wk_Jyouken

            vl_sqlstr = vl_sqlstr & " order by " & Wk_Sort

            ' 情報を読込む
            VL_RS = vgo_IRDB.Execute(vl_sqlstr)

            ' データが0件の場合
            If VL_RS.RecordCount = 0 Then

                ' レコードセットを閉じる
                VL_RS.Close()

                TraceLog.DebugLog(vgs_UserID, "終了")

                Exit Sub

            End If

            'フォームオフ
            Wk_Form.Enabled = False
            Wk_Form.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' Count and 振込金額 sum are computed for the report before the recordset is rewound.
            wk_合計件数 = VL_RS.RecordCount
            wk_合計金額 = 0

            Do Until VL_RS.EOF

                wk_合計金額 = wk_合計金額 + VL_RS.Fields("振込金額").Value

                VL_RS.MoveNext()

            Loop

            VL_RS.MoveFirst()
            '帳票出力
            Dim frP As AR_IR003
            frP = New AR_IR003
            Call pfss_PrintReport(frP, VL_RS, "21", 0)


            'フォームオン
            Wk_Form.Enabled = Wk_Enable
            Wk_Form.Cursor = System.Windows.Forms.Cursors.Default
            TraceLog.DebugLog(vgs_UserID, "終了")

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            TraceLog.DebugLog(vgs_UserID, "終了")

            'フォームオン
            Wk_Form.Enabled = Wk_Enable
            Wk_Form.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Same columns and argument rules as pfss_IR2_Update, narrowed to unsent rows whose 訂正方法 is
    ''' not 3, and printed as AR_IR004.
    ''' </summary>
    Public Sub pfss_IR3_Update(ByRef Wk_Form As System.Windows.Forms.Form, _
                               ByRef Wk_No As Integer, _
                               ByRef Wk_Sort As String, _
                               ByRef Wk_Jyouken As String)
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim VL_RS As Recordset
        Dim vl_sqlstr As String
        Dim Wk_Enable As Boolean

        Wk_Enable = Wk_Form.Enabled

        Try

            'SQL設定
            vl_sqlstr = "SELECT 総振らくらくヘッダ.HEAD_ID, 総振らくらくヘッダ.依頼人コード, 総振らくらくヘッダ.依頼人名カナ, "
            vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.仕向銀行コード, 総振らくらくヘッダ.仕向銀行名カナ, "
            vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.仕向支店コード, 総振らくらくヘッダ.仕向支店名カナ, "
            vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.口座番号 AS 仕向口座番号, CSらくらく科目.内容, "
            vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.ソート順Ｄ, CS振込不能事由.内容, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.DATA_ID, 総振らくらくデータ.訂正方法表示文言, 総振らくらくデータ.振込日, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.当初会社コード, 総振らくらくデータ.当初振込日, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.入金日, 総振らくらくデータ.当初被仕向銀行コード, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.当初被仕向銀行名カナ, 総振らくらくデータ.当初被仕向支店コード, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.当初被仕向支店名カナ, CSらくらく科目（振込先）.内容, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.当初口座番号, 総振らくらくデータ.当初受取人名カナ, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.振込金額, 総振らくらくデータ.受取人番号１, 総振らくらくデータ.受取人番号２, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.取消区分, CS訂正方法.内容 "
            vl_sqlstr = vl_sqlstr & "FROM ((((総振らくらくヘッダ LEFT JOIN 総振らくらくデータ ON 総振らくらくヘッダ.HEAD_ID = 総振らくらくデータ.HEAD_ID) "
            vl_sqlstr = vl_sqlstr & "LEFT JOIN CSらくらく科目 ON 総振らくらくヘッダ.預金種目 = CSらくらく科目.コード) "
            vl_sqlstr = vl_sqlstr & "LEFT JOIN CSらくらく科目（振込先） ON 総振らくらくデータ.当初預金種目 = CSらくらく科目（振込先）.コード) "
            vl_sqlstr = vl_sqlstr & "LEFT JOIN CS振込不能事由 ON 総振らくらくデータ.振込不能事由 = CS振込不能事由.コード) "
            vl_sqlstr = vl_sqlstr & "LEFT JOIN CS訂正方法 ON 総振らくらくデータ.訂正方法 = CS訂正方法.コード"
            vl_sqlstr = vl_sqlstr & " where 総振らくらくヘッダ.HEAD_ID = " & Wk_No

            ' A NULL 送信状態 or 訂正方法 fails these comparisons, so such rows are left out as well.
            vl_sqlstr = vl_sqlstr & " AND 総振らくらくデータ.送信状態 = 0"
            vl_sqlstr = vl_sqlstr & " AND 総振らくらくデータ.訂正方法 <> 3"

            '取消区分(9、NULL)
            vl_sqlstr = vl_sqlstr & " AND 総振らくらくデータ.取消区分 <> 9 "
            vl_sqlstr = vl_sqlstr & Wk_Jyouken

            vl_sqlstr = vl_sqlstr & " order by " & Wk_Sort

            ' 情報を読込む
            VL_RS = vgo_IRDB.Execute(vl_sqlstr)

            ' データが0件の場合
            If VL_RS.RecordCount = 0 Then

                ' レコードセットを閉じる
                VL_RS.Close()

                TraceLog.DebugLog(vgs_UserID, "終了")

                Exit Sub

            End If

            'フォームオフ
            Wk_Form.Enabled = False
            Wk_Form.Cursor = System.Windows.Forms.Cursors.WaitCursor
            wk_合計件数 = VL_RS.RecordCount
            wk_合計金額 = 0

            Do Until VL_RS.EOF

                wk_合計金額 = wk_合計金額 + VL_RS.Fields("振込金額").Value

                VL_RS.MoveNext()

            Loop

            VL_RS.MoveFirst()

            '帳票出力
            Dim frP As AR_IR004
            frP = New AR_IR004
            Call pfss_PrintReport(frP, VL_RS, "21", 0)

            'フォームオン
            Wk_Form.Enabled = Wk_Enable
            Wk_Form.Cursor = System.Windows.Forms.Cursors.Default
            TraceLog.DebugLog(vgs_UserID, "終了")

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            TraceLog.DebugLog(vgs_UserID, "終了")

            'フォームオン
            Wk_Form.Enabled = Wk_Enable
            Wk_Form.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Prints AR_IR005 once per send header, each with its own detail recordset and totals. When
    ''' Wk_Jyouken2 starts with 'H', it also prints one report of the matching 訂正方法 3 rows taken
    ''' from 総振らくらくヘッダ. Wk_Jyouken2 is a column condition placed after '総振らくらく送信ヘッダ.', and in the
    ''' 'H' case after '総振らくらくデータ.', so it must be valid on both tables.
    ''' </summary>
    Public Sub pfss_IR4_Update(ByRef Wk_Form As System.Windows.Forms.Form, _
                               ByRef Wk_Sort As String, _
                               ByRef Wk_Jyouken As String, _
                                 ByRef Wk_Jyouken2 As String)

        Dim VL_RS_D As Recordset
        Dim vl_check_id As Integer
        Dim VL_RS_Z As Recordset

        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim VL_RS_H As Recordset
        Dim vl_sqlstr As String
        Dim vl_sqlstr_d As String 'データ取得
        Dim vl_sqlstr_w As String
        Dim vl_HeadID As Integer
        Dim AR_IR005_Z As AR_IR005
        Dim Wk_Enable As Boolean

        ' The first query runs in its own Try, so a failure there restores this saved state and
        ' leaves before any printing.
        Wk_Enable = Wk_Form.Enabled

        'ヘッダデータの取得
        Try

            'SQL設定
            '総振らくらく送信ヘッダテーブルからの結合クエリ
            vl_sqlstr = "SELECT 総振らくらく送信ヘッダ.送信HEAD_ID, 総振らくらく送信ヘッダ.ファイル内容, "
            vl_sqlstr = vl_sqlstr & "総振らくらく送信ヘッダ.依頼人コード, 総振らくらく送信ヘッダ.依頼人名カナ, "
            vl_sqlstr = vl_sqlstr & "総振らくらく送信ヘッダ.仕向銀行コード, 総振らくらく送信ヘッダ.仕向銀行名カナ, "
            vl_sqlstr = vl_sqlstr & "総振らくらく送信ヘッダ.仕向支店コード, 総振らくらく送信ヘッダ.仕向支店名カナ, "
            vl_sqlstr = vl_sqlstr & "総振らくらく送信ヘッダ.口座番号 AS 仕向口座番号, CSらくらく科目.内容, "
            vl_sqlstr = vl_sqlstr & "総振らくらく送信ヘッダ.取組日, CS振込不能事由.内容, CS送信状態.内容, "
            vl_sqlstr = vl_sqlstr & "総振らくらく送信ヘッダ.送信件数, 総振らくらく送信ヘッダ.合計金額, "
            vl_sqlstr = vl_sqlstr & "総振らくらく送信ヘッダ.送信日, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.DATA_ID, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.受取人名ソートカナ, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.送信状態, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.DATA_ID, 総振らくらくデータ.訂正方法表示文言, 総振らくらくデータ.振込日, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.当初会社コード, 総振らくらくデータ.当初振込日, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.入金日, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.被仕向銀行コード, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.被仕向銀行名カナ, 総振らくらくデータ.被仕向支店コード, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.被仕向支店名カナ, CSらくらく科目（振込先）.内容, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.口座番号, 総振らくらくデータ.受取人名カナ, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.振込金額, 総振らくらくデータ.受取人番号１, 総振らくらくデータ.受取人番号２, "
            vl_sqlstr = vl_sqlstr & "総振らくらくデータ.取消区分, CS訂正方法.内容 "
            vl_sqlstr = vl_sqlstr & "FROM (((((総振らくらく送信ヘッダ LEFT JOIN 総振らくらくデータ ON 総振らくらく送信ヘッダ.送信HEAD_ID = 総振らくらくデータ.送信HEAD_ID) "
            vl_sqlstr = vl_sqlstr & "LEFT JOIN CSらくらく科目 ON 総振らくらく送信ヘッダ.預金種目 = CSらくらく科目.コード) "
            vl_sqlstr = vl_sqlstr & "LEFT JOIN CSらくらく科目（振込先） ON 総振らくらくデータ.預金種目 = CSらくらく科目（振込先）.コード) "
            vl_sqlstr = vl_sqlstr & "LEFT JOIN CS振込不能事由 ON 総振らくらくデータ.振込不能事由 = CS振込不能事由.コード) "
            vl_sqlstr = vl_sqlstr & "LEFT JOIN CS訂正方法 ON 総振らくらくデータ.訂正方法 = CS訂正方法.コード) "
            '送信状態
            vl_sqlstr = vl_sqlstr & "LEFT JOIN CS送信状態 ON 総振らくらくデータ.送信状態 = CS送信状態.コード"
            ' The SELECT/FROM text without WHERE is kept so the loop below can query one send
            ' header at a time with the same columns.
            vl_sqlstr_d = vl_sqlstr
            ' Wk_Jyouken is appended raw and Wk_Sort follows ' order by', so the same rules as in
            ' pfss_IR1_Update apply.
            vl_sqlstr = vl_sqlstr & " where 総振らくらく送信ヘッダ." & Wk_Jyouken2 & " "
            vl_sqlstr = vl_sqlstr & Wk_Jyouken
            vl_sqlstr = vl_sqlstr & " order by " & Wk_Sort

            ' 情報を読込む
            VL_RS_H = vgo_IRDB.Execute(vl_sqlstr)

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            TraceLog.DebugLog(vgs_UserID, "終了")

            'フォームオン
            Wk_Form.Enabled = Wk_Enable
            Wk_Form.Cursor = System.Windows.Forms.Cursors.Default
            ' Leaving here skips the second Try, which needs VL_RS_H.
            Exit Sub
        End Try

        Try
            ' 訂正方法が「廃止」のデータを取得する
            If AnsiUtils.AnsiLeftB(Wk_Jyouken2, 1) = "H" Then
                vl_sqlstr = "SELECT 総振らくらくヘッダ.HEAD_ID, "
                vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.依頼人コード, 総振らくらくヘッダ.依頼人名カナ, "
                vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.仕向銀行コード, 総振らくらくヘッダ.仕向銀行名カナ, "
                vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.仕向支店コード, 総振らくらくヘッダ.仕向支店名カナ, "
                vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.口座番号 AS 仕向口座番号, CSらくらく科目.内容, "
                vl_sqlstr = vl_sqlstr & "CS振込不能事由.内容, "
                vl_sqlstr = vl_sqlstr & "総振らくらくデータ.振込日 AS 取組日, "
                vl_sqlstr = vl_sqlstr & "総振らくらくデータ.DATA_ID, 総振らくらくデータ.訂正方法表示文言, 総振らくらくデータ.振込日, "
                vl_sqlstr = vl_sqlstr & "総振らくらくデータ.当初会社コード, 総振らくらくデータ.当初振込日, "
                vl_sqlstr = vl_sqlstr & "総振らくらくデータ.入金日, "
                vl_sqlstr = vl_sqlstr & "総振らくらくデータ.被仕向銀行コード, "
                vl_sqlstr = vl_sqlstr & "総振らくらくデータ.被仕向銀行名カナ, 総振らくらくデータ.被仕向支店コード, "
                vl_sqlstr = vl_sqlstr & "総振らくらくデータ.被仕向支店名カナ, CSらくらく科目（振込先）.内容, "
                vl_sqlstr = vl_sqlstr & "総振らくらくデータ.口座番号, 総振らくらくデータ.受取人名カナ, "
                vl_sqlstr = vl_sqlstr & "総振らくらくデータ.振込金額, 総振らくらくデータ.受取人番号１, 総振らくらくデータ.受取人番号２, "
                vl_sqlstr = vl_sqlstr & "総振らくらくデータ.取消区分, CS訂正方法.内容 "
                vl_sqlstr = vl_sqlstr & "FROM (((((総振らくらくヘッダ LEFT JOIN 総振らくらくデータ ON 総振らくらくヘッダ.HEAD_ID = 総振らくらくデータ.HEAD_ID) "
                vl_sqlstr = vl_sqlstr & "LEFT JOIN CSらくらく科目 ON 総振らくらくヘッダ.預金種目 = CSらくらく科目.コード) "
                vl_sqlstr = vl_sqlstr & "LEFT JOIN CSらくらく科目（振込先） ON 総振らくらくデータ.預金種目 = CSらくらく科目（振込先）.コード) "
                vl_sqlstr = vl_sqlstr & "LEFT JOIN CS振込不能事由 ON 総振らくらくデータ.振込不能事由 = CS振込不能事由.コード) "
                vl_sqlstr = vl_sqlstr & "LEFT JOIN CS訂正方法 ON 総振らくらくデータ.訂正方法 = CS訂正方法.コード) "
                vl_sqlstr = vl_sqlstr & "WHERE 総振らくらくデータ." & Wk_Jyouken2

                ' 振込日の指定がある場合
                If Trim(Wk_Jyouken) <> "" Then
                    ' Any non-blank Wk_Jyouken adds this date filter, but the date comes from
                    ' vgs_FuriDate, not from Wk_Jyouken's text.
                    vl_sqlstr = vl_sqlstr & " AND 総振らくらくデータ.振込日 = #" & VB6.Format(vgs_FuriDate, "yyyy/mm/dd") & "# "
                End If
                ' 訂正方法
                vl_sqlstr = vl_sqlstr & " AND 総振らくらくデータ.訂正方法 = 3"

                VL_RS_Z = vgo_IRDB.Execute(vl_sqlstr)
            End If

            '*****************************************
            '総振らくらく送信ヘッダーテーブル
            '*****************************************
            If VL_RS_H.RecordCount <> 0 Then
                ' Header rows exist, so the form is disabled only now; with none it stays as it
                ' was.
                vl_HeadID = VL_RS_H.Fields("送信HEAD_ID").Value
                'フォームオフ
                Wk_Form.Enabled = False
                Wk_Form.Cursor = System.Windows.Forms.Cursors.WaitCursor
                Do Until VL_RS_H.EOF

                    ' vl_check_id starts at 0, so the first send header with a non-zero ID is
                    ' printed, and later rows of the same header are skipped. Only consecutive
                    ' rows are compared, so Wk_Sort must keep each 送信HEAD_ID's rows together, or
                    ' that header is printed once per run of its rows.
                    vl_HeadID = VL_RS_H.Fields("送信HEAD_ID").Value

                    '総振らくらく送信データ
                    If vl_check_id <> vl_HeadID Then
                        '送信HEAD_IDをキーにデータを取得する
                        vl_sqlstr_w = vl_sqlstr_d & " where 総振らくらく送信ヘッダ.送信HEAD_ID = " & vl_HeadID & " order by " & Wk_Sort

                        ' 情報を読込む
                        VL_RS_D = vgo_IRDB.Execute(vl_sqlstr_w)
                        ' Each header's totals are rebuilt from its own detail rows just before
                        ' its report, with a NULL 振込金額 counted as 0.
                        wk_合計件数 = VL_RS_D.RecordCount
                        wk_合計金額 = 0

                        Do Until VL_RS_D.EOF

                            wk_合計金額 = wk_合計金額 + IIf(IsDBNull(VL_RS_D.Fields("振込金額").Value), 0, VL_RS_D.Fields("振込金額").Value)

                            VL_RS_D.MoveNext()

                        Loop

                        ' Rewinds after the summing pass; the report object and recordset are then
                        ' disposed and released before the next header.
                        VL_RS_D.MoveFirst()
                        AR_IR005_Z = New AR_IR005
                        ' 帳票出力
                        Call pfss_PrintReport(AR_IR005_Z, VL_RS_D, "21", 0)
                        AR_IR005_Z.Dispose()
                        AR_IR005_Z = Nothing

                        VL_RS_D.Close()
                        VL_RS_D = Nothing
                    End If

                    vl_check_id = vl_HeadID

                    VL_RS_H.MoveNext()

                Loop
            End If

            '訂正方法が「廃止」のデータの出力
            If AnsiUtils.AnsiLeftB(Wk_Jyouken2, 1) = "H" Then

                ' The inner loop reads to EOF, so the outer loop runs once: every 訂正方法 3 row goes
                ' into one total and one report, and vl_check_id ends at 1.
                If VL_RS_Z.RecordCount <> 0 Then

                    vl_check_id = 0

                    Do Until VL_RS_Z.EOF

                        vl_check_id = vl_check_id + 1

                        wk_合計件数 = VL_RS_Z.RecordCount
                        wk_合計金額 = 0

                        Do Until VL_RS_Z.EOF

                            wk_合計金額 = wk_合計金額 + IIf(IsDBNull(VL_RS_Z.Fields("振込金額").Value), 0, VL_RS_Z.Fields("振込金額").Value)

                            VL_RS_Z.MoveNext()

                        Loop

                        AR_IR005_Z = New AR_IR005
                        ' 帳票出力
                        Call pfss_PrintReport(AR_IR005_Z, VL_RS_Z, "21", 0)
                        AR_IR005_Z.Dispose()
                        AR_IR005_Z = Nothing

                    Loop

                End If

                ' Closed only in the 'H' case, the only case that opened it.
                VL_RS_Z.Close()

            End If

            VL_RS_H.Close()
            ' Detail recordsets are closed and released inside the loop, so the Nothing test
            ' avoids closing one twice.
            If VL_RS_D IsNot Nothing Then VL_RS_D.Close()

            'フォームオン
            Wk_Form.Enabled = Wk_Enable
            Wk_Form.Cursor = System.Windows.Forms.Cursors.Default

            TraceLog.DebugLog(vgs_UserID, "終了")

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            TraceLog.DebugLog(vgs_UserID, "終了")

            'フォームオン
            Wk_Form.Enabled = Wk_Enable
            Wk_Form.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Prints balance reconciliation report AR_IR009 for header vgs_FileNO. Opening-balance rows
    ''' (code 0) are left out, and rows come by date then 金額種類コード, so each date lists deposit,
    ''' withdrawal and balance in that order. The INNER JOIN returns nothing for a HEAD_ID missing
    ''' from 総振らくらくヘッダ, and the routine then returns without printing.
    ''' </summary>
    Public Sub pfss_IR5_Update(ByRef Wk_Form As System.Windows.Forms.Form)
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim VL_RS As Recordset
        Dim vl_sqlstr As String
        Dim Wk_Enable As Boolean

        Wk_Enable = Wk_Form.Enabled

        Try

            'SQL設定
            vl_sqlstr = "SELECT 総振残高照合.ID, 総振残高照合.HEAD_ID, 総振残高照合.日付, "
            vl_sqlstr = vl_sqlstr & "総振残高照合.金額種類コード, 総振残高照合.金額種類, 総振残高照合.ＰＣ件数, "
            vl_sqlstr = vl_sqlstr & "総振残高照合.ＰＣ残高, 総振残高照合.銀行残高, 総振残高照合.差額, "
            vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.最新受信日時, 総振らくらくヘッダ.仕向銀行コード, "
            vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.仕向銀行名カナ, 総振らくらくヘッダ.仕向支店コード, "
            vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.仕向支店名カナ, 総振らくらくヘッダ.口座番号, "
            vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.依頼人名カナ, 総振らくらくヘッダ.依頼人コード, "
            vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.不突合金額 "
            vl_sqlstr = vl_sqlstr & "FROM (総振らくらくヘッダ INNER JOIN 総振残高照合 ON 総振らくらくヘッダ.HEAD_ID = 総振残高照合.HEAD_ID) "
            vl_sqlstr = vl_sqlstr & "where 総振残高照合.HEAD_ID = " & vgs_FileNO
            vl_sqlstr = vl_sqlstr & " and 総振残高照合.金額種類コード <> 0"
            vl_sqlstr = vl_sqlstr & " order by 総振残高照合.日付, 総振残高照合.金額種類コード"

            ' 情報を読込む
            VL_RS = vgo_IRDB.Execute(vl_sqlstr)

            ' データが0件の場合
            If VL_RS.RecordCount = 0 Then

                ' レコードセットを閉じる
                VL_RS.Close()

                TraceLog.DebugLog(vgs_UserID, "終了")

                Exit Sub

            End If

            'フォームオフ
            Wk_Form.Enabled = False
            Wk_Form.Cursor = System.Windows.Forms.Cursors.WaitCursor


            '帳票出力
            Dim frP As AR_IR009
            frP = New AR_IR009
            ' Unlike the other reports, this one passes an empty string and cgs_Modal.
            Call pfss_PrintReport(frP, VL_RS, "", cgs_Modal)

            'フォームオン
            Wk_Form.Enabled = Wk_Enable
            Wk_Form.Cursor = System.Windows.Forms.Cursors.Default
            TraceLog.DebugLog(vgs_UserID, "終了")

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            TraceLog.DebugLog(vgs_UserID, "終了")

            'フォームオン
            Wk_Form.Enabled = Wk_Enable
            Wk_Form.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Prints withdrawal reconciliation report AR_IR010 for header vgs_FileNO, ordered by date and
    ''' sequence so each date's 99 '合計' row follows its detail rows. Errors are handled with On
    ''' Error GoTo rather than Try: any failure jumps to the handler, which logs it and restores the
    ''' form.
    ''' </summary>
    Public Sub pfss_IR6_Update(ByRef Wk_Form As System.Windows.Forms.Form)
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim VL_RS As Recordset
        Dim vl_sqlstr As String
        Dim Wk_Enable As Boolean

        Wk_Enable = Wk_Form.Enabled

        On Error GoTo pfcls_Ir2_Err

        '******************************************
        '消込データのＳＱＬ文字列を作成
        '******************************************
        ' 項目

        vl_sqlstr = "SELECT 総振出金照合.ID, 総振出金照合.HEAD_ID, 総振出金照合.表示用日付, 総振出金照合.ＰＣ件数, "
        vl_sqlstr = vl_sqlstr & "総振出金照合.ＰＣ出金金額, 総振出金照合.銀行出金金額, 総振出金照合.差額, "
        vl_sqlstr = vl_sqlstr & "総振出金照合.シーケンス番号, "
        vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.最新受信日時, 総振らくらくヘッダ.仕向銀行コード, "
        vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.仕向銀行名カナ, 総振らくらくヘッダ.仕向支店コード, "
        vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.仕向支店名カナ, 総振らくらくヘッダ.口座番号, "
        vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.依頼人名カナ, 総振らくらくヘッダ.依頼人コード, "
        vl_sqlstr = vl_sqlstr & "総振らくらくヘッダ.不突合金額 "
        ' The INNER JOIN needs a matching header row; withdrawal rows of an unknown HEAD_ID are
        ' not listed.
        vl_sqlstr = vl_sqlstr & "FROM (総振出金照合 INNER JOIN 総振らくらくヘッダ ON 総振出金照合.HEAD_ID = 総振らくらくヘッダ.HEAD_ID) "
        vl_sqlstr = vl_sqlstr & "where 総振出金照合.HEAD_ID = " & vgs_FileNO
        vl_sqlstr = vl_sqlstr & " order by 日付, シーケンス番号"

        ' 情報を読込む
        VL_RS = vgo_IRDB.Execute(vl_sqlstr)

        ' データが0件の場合
        If VL_RS.RecordCount = 0 Then

            ' レコードセットを閉じる
            VL_RS.Close()

            TraceLog.DebugLog(vgs_UserID, "終了")

            Exit Sub

        End If

        'フォームオフ
        Wk_Form.Enabled = False
        Wk_Form.Cursor = System.Windows.Forms.Cursors.WaitCursor


        '帳票出力
        Dim frP As AR_IR010
        frP = New AR_IR010
        Call pfss_PrintReport(frP, VL_RS, "", 1)

        'フォームオン
        Wk_Form.Enabled = Wk_Enable
        Wk_Form.Cursor = System.Windows.Forms.Cursors.Default
        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Sub

' Reached only through the error handler; the normal path exits just above.
pfcls_Ir2_Err:

        TraceLog.ErrorLog(vgs_UserID, Err.Description)

        'フォームオン
        Wk_Form.Enabled = Wk_Enable
        Wk_Form.Cursor = System.Windows.Forms.Cursors.Default
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Returns 0 for text made only of half-width digits, as judged by pffs_ChkOnlyNumber, or for
    ''' empty text; otherwise it shows message 7065 and returns 1.
    ''' </summary>
    Public Function pffs_CheckNumeric(ByRef vrs_CheckOBJ As String) As Integer

        TraceLog.DebugLog(vgs_UserID, "開始")

        If pffs_ChkOnlyNumber(vrs_CheckOBJ) = True Then

            '半角数字のみの時の復帰コード
            pffs_CheckNumeric = 0

            TraceLog.DebugLog(vgs_UserID, "終了")

        Else
            ' Empty text is accepted here even if pffs_ChkOnlyNumber rejects it, so this check
            ' never makes a field required; pffs_CheckNull does that.
            If vrs_CheckOBJ = "" Then
                '未入力の時の復帰コード
                pffs_CheckNumeric = 0

                TraceLog.DebugLog(vgs_UserID, "終了")

            Else
                '半角数字以外の時の復帰コード
                pffs_CheckNumeric = 1
                pfss_ErrMsg(7065)

                TraceLog.DebugLog(vgs_UserID, "終了")

            End If

        End If

    End Function
    ''' <summary>
    ''' Returns 1 and shows message 7077 when JString1.IsZenkaku reports full-width characters.
    ''' Empty text returns 0 without calling it.
    ''' </summary>
    Public Function pffs_CheckZenkaku(ByRef vrs_CheckOBJ As String) As Integer

        TraceLog.DebugLog(vgs_UserID, "開始")

        If vrs_CheckOBJ = "" Then
            '未入力の時の復帰コード
            pffs_CheckZenkaku = 0

            TraceLog.DebugLog(vgs_UserID, "終了")

        Else
            If JString1.IsZenkaku(vrs_CheckOBJ) = True Then
                '全角が含まれていた時の復帰コード
                pffs_CheckZenkaku = 1

                pfss_ErrMsg(7077)
                TraceLog.DebugLog(vgs_UserID, "終了")

            Else

                '全角が含まれていない時の復帰コード
                pffs_CheckZenkaku = 0

                TraceLog.DebugLog(vgs_UserID, "終了")

            End If

        End If

    End Function


    ''' <summary>
    ''' Required-field check: text that is empty or only spaces shows message 7078 and returns 1;
    ''' anything else returns 0.
    ''' </summary>
    Public Function pffs_CheckNull(ByRef vrs_CheckOBJ As String) As Integer
        TraceLog.DebugLog(vgs_UserID, "開始")

        '必須入力されていない場合の復帰コード
        If Trim(vrs_CheckOBJ) = "" Then
            pffs_CheckNull = 1

            pfss_ErrMsg(7078)
            TraceLog.DebugLog(vgs_UserID, "終了")

            Exit Function
        End If

        '必須入力されている場合の復帰コード
        pffs_CheckNull = 0
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function

    '-*******************************************************************************
    ' 機能：    総振出金照合の集計と総振らくらくヘッダの不突合情報の更新
    ' 戻り値：  なし
    '-*******************************************************************************
    Public Sub pfss_SyukkinSUM()
        ' Works in one transaction over 総振出金照合 ordered by HEAD_ID, date and sequence. Headers with
        ' no withdrawal rows are reset to 不突合金額 0 and 不突合有無 0. For the others, each date group is
        ' summed into its 99 row and the group differences are added up per header. Example:
        ' header 7 with date A at PC 1000, bank 1000 (差額 0) and date B at PC 500, bank 0 (差額 -500)
        ' ends with 不突合金額 -500 and 不突合有無 1.
        TraceLog.DebugLog(vgs_UserID, "開始")

        Try

            Dim vl_sqlstr As String
            Dim vl_HeadID As Integer
            Dim vl_JyogaiFLG As Boolean
            Dim vl_RECORDSET_DATA As Recordset
            Dim vl_RECORDSET_HEADER As Recordset
            Dim vl_Kensuu As Integer
            Dim vl_Syukkinkingaku As Decimal
            Dim vl_BankSyukkin As Decimal
            Dim vl_HeadYEN As Decimal

            'DBコネクションON
            vgo_IRDB.BeginTrans()

            '出金日付順に並び変える

            vl_sqlstr = "select * from 総振出金照合"
            vl_sqlstr = vl_sqlstr & " order by HEAD_ID, 日付, シーケンス番号"

            vl_RECORDSET_DATA = vgo_IRDB.Execute(vl_sqlstr)
            vl_JyogaiFLG = False
            vl_HeadYEN = 0
            With vl_RECORDSET_DATA
                ' With no withdrawal rows at all, every header is reset; vl_HeadYEN and
                ' vl_JyogaiFLG still hold 0 and False here.
                If .RecordCount = 0 Then
                    '出金レコードがない場合

                    '総振らくらくヘッダを取得
                    vl_sqlstr = "select * from 総振らくらくヘッダ "
                    'レコードセットを取得
                    vl_RECORDSET_HEADER = vgo_IRDB.Execute(vl_sqlstr)

                    ' Each header row is updated and written back one at a time.
                    Do Until vl_RECORDSET_HEADER.EOF


                        '不突合金額にＯをセットする
                        vl_RECORDSET_HEADER.Fields("不突合金額").Value = vl_HeadYEN

                        If vl_JyogaiFLG Then
                            '不突合有無にセット
                            vl_RECORDSET_HEADER.Fields("不突合有無").Value = 1
                        Else
                            '不突合有無にセット
                            vl_RECORDSET_HEADER.Fields("不突合有無").Value = 0
                        End If

                        vl_RECORDSET_HEADER.Update()
                        vl_RECORDSET_HEADER.MoveNext()

                    Loop

                    vl_RECORDSET_HEADER.Close()


                Else
                    '出金レコードがある場合

                    '総振らくらくヘッダを取得
                    vl_sqlstr = "SELECT * FROM 総振らくらくヘッダ "

                    'レコードセットを取得
                    vl_RECORDSET_HEADER = vgo_IRDB.Execute(vl_sqlstr)

                    ' First pass: headers without withdrawal rows are reset to 0/0 here, because
                    ' the group walk below only visits headers that appear in 総振出金照合.
                    Do Until vl_RECORDSET_HEADER.EOF

                        '総振出金照合を取得
                        vl_sqlstr = "SELECT * FROM 総振出金照合 "
                        vl_sqlstr = vl_sqlstr & "WHERE HEAD_ID = " & vl_RECORDSET_HEADER.Fields("HEAD_ID").Value

                        Dim rs As Recordset
                        ' A separate recordset per header checks whether that header has any
                        ' withdrawal rows.
                        rs = vgo_IRDB.Execute(vl_sqlstr)

                        '総振出金照合にレコードが存在しない場合
                        If rs.RecordCount <= 0 Then
                            '不突合金額にＯをセットする
                            vl_RECORDSET_HEADER.Fields("不突合金額").Value = vl_HeadYEN
                            If vl_JyogaiFLG Then
                                '不突合有無にセット
                                vl_RECORDSET_HEADER.Fields("不突合有無").Value = 1
                            Else
                                '不突合有無にセット
                                vl_RECORDSET_HEADER.Fields("不突合有無").Value = 0
                            End If

                            vl_RECORDSET_HEADER.Update()

                        End If
                        rs.Close()

                        vl_RECORDSET_HEADER.MoveNext()

                    Loop

                    vl_RECORDSET_HEADER.Close()

                    '''''''''''''''''''''''''''''''''''''
                    '総振出金照合を編集する
                    '''''''''''''''''''''''''''''''''''''
                    .MoveFirst()

                    ' ヘッダーIDの初期化
                    vl_HeadID = .Fields("HEAD_ID").Value

                    Do Until .EOF
                        ' ヘッダーIDが前のレコードと異なる場合
                        If vl_HeadID <> .Fields("HEAD_ID").Value Then

                            '総振らくらくヘッダを更新する
                            vl_sqlstr = "select * from 総振らくらくヘッダ "
                            ' On a HEAD_ID change, the finished header gets its accumulated
                            ' difference and mismatch flag, and both values are then reset for the
                            ' next header.
                            vl_sqlstr = vl_sqlstr & "where HEAD_ID = " & vl_HeadID
                            'レコードセットを取得
                            vl_RECORDSET_HEADER = vgo_IRDB.Execute(vl_sqlstr)

                            vl_RECORDSET_HEADER.Fields("不突合金額").Value = vl_HeadYEN

                            If vl_JyogaiFLG Then

                                '不突合有無にセット
                                vl_RECORDSET_HEADER.Fields("不突合有無").Value = 1
                            Else
                                '不突合有無にセット
                                vl_RECORDSET_HEADER.Fields("不突合有無").Value = 0
                            End If

                            vl_RECORDSET_HEADER.Update()

                            vl_RECORDSET_HEADER.Close()

                            ' 変数を初期化する
                            vl_HeadYEN = 0
                            vl_JyogaiFLG = False

                            vl_HeadID = .Fields("HEAD_ID").Value
                        End If

                        ' The three sums restart for each date group.
                        vl_Kensuu = 0
                        vl_BankSyukkin = 0
                        vl_Syukkinkingaku = 0

                        ' Sums every row up to the next 99 row, with NULLs counted as 0. Each date
                        ' group must end in a 99 row, as pfss_SyukkinSave creates one. The loop
                        ' then leaves the cursor on that row, which receives the sums.
                        Do Until .Fields("シーケンス番号").Value = 99 Or .EOF
                            With vl_RECORDSET_DATA

                                '総振出金照合データの集計
                                'PC件数
                                vl_Kensuu = vl_Kensuu + _
                                            IIf(IsDBNull(.Fields("PC件数").Value) = True, 0, .Fields("PC件数").Value)
                                'PC出金金額
                                vl_Syukkinkingaku = vl_Syukkinkingaku + _
                                                    IIf(IsDBNull(.Fields("PC出金金額").Value) = True, 0, .Fields("PC出金金額").Value)
                                '銀行出金金額
                                vl_BankSyukkin = vl_BankSyukkin + _
                                                IIf(IsDBNull(.Fields("銀行出金金額").Value) = True, 0, .Fields("銀行出金金額").Value)

                                .MoveNext()

                            End With

                        Loop

                        '「合計」のレコードに集計した値をセットする
                        vl_RECORDSET_DATA.Fields("PC件数").Value = vl_Kensuu
                        vl_RECORDSET_DATA.Fields("PC出金金額").Value = vl_Syukkinkingaku
                        vl_RECORDSET_DATA.Fields("銀行出金金額").Value = vl_BankSyukkin
                        ' Here 差額 is bank minus PC, the reverse of the PC-minus-bank 差額 in 総振残高照合.
                        ' PC 500 with bank 0 gives -500.
                        vl_RECORDSET_DATA.Fields("差額").Value = System.Decimal.Subtract(vl_BankSyukkin, vl_Syukkinkingaku)


                        '「差額」がゼロ以外の場合
                        If vl_RECORDSET_DATA.Fields("差額").Value <> 0 Then
                            ' One non-zero group is enough to flag the whole header as mismatched.
                            vl_JyogaiFLG = True
                        End If

                        ' The header's 不突合金額 is the sum of its groups' differences, so +300 and
                        ' -300 on two dates give 0 while the flag stays 1.
                        vl_HeadYEN = vl_HeadYEN + vl_RECORDSET_DATA.Fields("差額").Value
                        vl_RECORDSET_DATA.Update()
                        ' Moves past the 99 row to the next date group or header.
                        vl_RECORDSET_DATA.MoveNext()

                    Loop

                    '総振らくらくヘッダを更新する
                    vl_sqlstr = "select * from 総振らくらくヘッダ "
                    ' The last header is written after the loop, since no later HEAD_ID change
                    ' triggers it.
                    vl_sqlstr = vl_sqlstr & "where HEAD_ID = " & vl_HeadID
                    'レコードセットを取得
                    vl_RECORDSET_HEADER = vgo_IRDB.Execute(vl_sqlstr)

                    vl_RECORDSET_HEADER.Fields("不突合金額").Value = vl_HeadYEN

                    If vl_JyogaiFLG Then

                        '不突合有無にセット
                        vl_RECORDSET_HEADER.Fields("不突合有無").Value = 1
                    Else
                        '不突合有無にセット
                        vl_RECORDSET_HEADER.Fields("不突合有無").Value = 0
                    End If

                    vl_RECORDSET_HEADER.Update()

                    vl_RECORDSET_HEADER.Close()


                End If

                .Close()

            End With

            vgo_IRDB.CommitTrans()
        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            vgo_IRDB.RollbackTrans()

        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    '-*******************************************************************************
    ' 概要    : ファイル変換 (DB->全銀ZEN)メイン処理
    ' 戻り値  : 0 - 正常
    '          0以外 - エラー
    ' 引数    : vrs_ErrMSG(エラー時に設定するメッセージ)
    '-*******************************************************************************
    Public Function pffs_ChangeDBtoZEN(ByRef vru_Info As InfoDBZEN, _
                                        ByRef vrs_MultiHeader As Integer, _
                                        ByRef vrs_flgSend As Integer, _
                                        ByRef vrs_ErrMsg As String, ByRef RirekiInfo As RirekiLog.strRirekiInfo) As Integer
        ' Writes one group to vru_Info.fileName: header, data and trailer, plus the end record
        ' when vrs_MultiHeader is 0 or 2. vrs_MultiHeader 0 creates or overwrites the file, while
        ' 1 and 2 append, so several headers go into one file through repeated calls. A builder
        ' result above 1000 closes the file and is returned at once. The builders here return only
        ' 0 or 5999, so any failure stops the run. Progress and error messages accumulate in
        ' vrs_ErrMsg.
        Dim vl_Ret_Funct As Integer

        TraceLog.DebugLog(vgs_UserID, "開始")

        pffs_ChangeDBtoZEN = 0
        ' 既存ファイルにレコード追加する場合は APPEND
        Dim fno As Integer = FreeFile()
        Select Case vrs_MultiHeader
            Case 0
                ' Output creates the file, or empties an existing one.
                FileOpen(fno, vru_Info.fileName, OpenMode.Output)
            Case 1, 2
                ' Append keeps earlier groups and writes after them.
                FileOpen(fno, vru_Info.fileName, OpenMode.Append)
        End Select
        ' 対象データを変換して全銀ファイルに書き込む
        ' HEADER
        vrs_ErrMsg = vrs_ErrMsg + vbCrLf + MessageService.GetMsg(1084, vru_Info.DBfno)
        ' Message 1084 naming the ID is appended before the header is built.
        vl_Ret_Funct = pnfs_makeH_DBtoZEN(vru_Info, fno, vrs_ErrMsg, RirekiInfo)
        ' Codes above 1000 abort. A non-zero code up to 1000 is kept as the result while the next
        ' record is still written, and a later non-zero code replaces it.
        If vl_Ret_Funct > 1000 Then
            pffs_ChangeDBtoZEN = vl_Ret_Funct                 '復帰コード set
            FileClose(fno)
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        Else
            If vl_Ret_Funct <> 0 Then
                pffs_ChangeDBtoZEN = vl_Ret_Funct              '復帰コード set
            End If
        End If

        ' DATA

        vl_Ret_Funct = pnfs_makeD_DBtoZEN(vru_Info, fno, vrs_flgSend, vrs_ErrMsg)
        If vl_Ret_Funct > 1000 Then
            pffs_ChangeDBtoZEN = vl_Ret_Funct                 '復帰コード set
            FileClose(fno)
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        Else
            If vl_Ret_Funct <> 0 Then
                pffs_ChangeDBtoZEN = vl_Ret_Funct              '復帰コード set
            End If
        End If

        ' TRAILER

        vl_Ret_Funct = pnfs_makeT_DBtoZEN(vru_Info, fno, vrs_flgSend, vrs_ErrMsg)
        If vl_Ret_Funct > 1000 Then
            pffs_ChangeDBtoZEN = vl_Ret_Funct                 '復帰コード set
            FileClose(fno)
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        Else
            If vl_Ret_Funct <> 0 Then
                pffs_ChangeDBtoZEN = vl_Ret_Funct              '復帰コード set
            End If
        End If


        ' END

        If vrs_MultiHeader = 0 Or _
           vrs_MultiHeader = 2 Then
            ' The end record closes the file's content; with vrs_MultiHeader 1 it is left for a
            ' later call.
            vl_Ret_Funct = pnfs_makeE_DBtoZEN(vru_Info, fno, vrs_ErrMsg)
            If vl_Ret_Funct > 1000 Then
                pffs_ChangeDBtoZEN = vl_Ret_Funct             '復帰コード set
                FileClose(fno)
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Function
            Else
                If vl_Ret_Funct <> 0 Then
                    pffs_ChangeDBtoZEN = vl_Ret_Funct          '復帰コード set
                End If
            End If
        End If

        FileClose(fno)

        ' Success appends message 6064, and a kept non-zero code appends 2127. An aborted run
        ' returns earlier and adds neither.
        If pffs_ChangeDBtoZEN = 0 Then
            vrs_ErrMsg = vrs_ErrMsg + vbCrLf + MessageService.GetMsg(6064, "")
        Else
            vrs_ErrMsg = vrs_ErrMsg + vbCrLf + MessageService.GetMsg(2127, "")
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")


    End Function

    ' HEADER設定
    Private Function pnfs_makeH_DBtoZEN(ByRef vru_Info As InfoDBZEN, _
                                        ByRef vrs_FileNo As Integer, _
                                        ByRef vrs_ErrMsg As String, ByRef RirekiInfo As RirekiLog.strRirekiInfo) As Integer

        ' Builds the 全銀 header record. In single-item mode, header fields come from 総振らくらくヘッダ
        ' joined with the chosen data row, whose 振込日 serves as 取組日; otherwise they come from the
        ' 総振らくらく送信ヘッダ row for DBfno. It also fills the history entry RirekiInfo. It returns 0, or
        ' 5999 with details added to vrs_ErrMsg on any error.
        TraceLog.DebugLog(vgs_UserID, "開始")


        Dim vl_Recordset As Recordset
        Dim vl_strData, vl_strSql As String
        Dim vl_strWork As String
        Dim vl_Ret As Integer
        Dim vl_strYokinSyubetsu As String = ""

        Try
            pnfs_makeH_DBtoZEN = 0
            If vgs_Tesagyo Then
                ' 手作業の場合
                ' データベースから取得する条件を設定
                vl_strSql = "Select 総振らくらくヘッダ.依頼人コード, 総振らくらくヘッダ.依頼人名カナ, "
                vl_strSql = vl_strSql & "総振らくらくヘッダ.仕向銀行コード,  総振らくらくヘッダ.仕向銀行名カナ, "
                vl_strSql = vl_strSql & "総振らくらくヘッダ.仕向支店コード,  総振らくらくヘッダ.仕向支店名カナ, "
                vl_strSql = vl_strSql & "総振らくらくデータ.振込日 AS 取組日, "
                vl_strSql = vl_strSql & "総振らくらくヘッダ.預金種目, 総振らくらくヘッダ.口座番号, 総振らくらくヘッダ.合計件数, 総振らくらくヘッダ.当方センター確認コード "
                vl_strSql = vl_strSql & "FROM 総振らくらくヘッダ INNER JOIN 総振らくらくデータ ON 総振らくらくヘッダ.HEAD_ID = 総振らくらくデータ.HEAD_ID "
                vl_strSql = vl_strSql & "WHERE 総振らくらくデータ.DATA_ID = " & vru_Info.DBfno
            Else
                vl_strSql = "総振らくらく送信ヘッダ"
                ' In send mode the whole send-header row is read, which supplies 取組日, 送信件数 and
                ' 合計金額 for the history entry.
                vl_strSql = "Select * From " & vl_strSql & " Where [送信HEAD_ID] = " & vru_Info.DBfno
            End If
            vl_Recordset = vgo_IRDB.Execute(vl_strSql)
            ' The account-type code becomes a label only for the history text; codes other than 1,
            ' 2, 4 and 9 leave it ''.
            Select Case vl_Recordset.Fields("預金種目").Value
                Case 1
                    vl_strYokinSyubetsu = "普通"
                Case 2
                    vl_strYokinSyubetsu = "当座"
                Case 4
                    vl_strYokinSyubetsu = "貯蓄"
                Case 9
                    vl_strYokinSyubetsu = "その他"
            End Select
            If vgs_Tesagyo Then
                ' 手作業の場合
                RirekiInfo.TotalCount = vl_Recordset.Fields("合計件数").Value
                ' The history text is 'confirmation code,label,account'. Val drops leading zeros,
                ' so account '0012345' is written as 12345. In single-item mode FurikomiDate and
                ' TotalValue are not set.
                RirekiInfo.OtherInfo = vl_Recordset.Fields("当方センター確認コード").Value & "," & _
                                       vl_strYokinSyubetsu & "," & Val(vl_Recordset.Fields("口座番号").Value)
            Else
                RirekiInfo.FurikomiDate = vl_Recordset.Fields("取組日").Value
                RirekiInfo.TotalCount = vl_Recordset.Fields("送信件数").Value
                RirekiInfo.TotalValue = vl_Recordset.Fields("合計金額").Value

                RirekiInfo.OtherInfo = vl_Recordset.Fields("当方センター確認コード").Value & "," & _
                                       vl_strYokinSyubetsu & "," & Val(vl_Recordset.Fields("口座番号").Value)
            End If

            ' ヘッダレコード作成
            vl_strData = ""

            ' [レコード区分]
            vl_strData = "1210"
            ' [依頼人コード]
            vl_Ret = pnfs_FormatN(vl_Recordset.Fields("依頼人コード").Value, 10, _
                        vl_strWork)
            ' Field widths are 4 fixed + 10 + 40 + 4 (mmdd) + 4 + 15 + 3 + 15 + 1 + 7 + 17 spaces
            ' = 120 characters. Numeric fields are zero-padded by pnfs_FormatN, and text fields
            ' space-padded by pnfs_FormatC.
            vl_strData = vl_strData & vl_strWork
            '[依頼人名カナ]
            vl_Ret = pnfs_FormatC(vl_Recordset.Fields("依頼人名カナ").Value, 40, _
                        vl_strWork)
            vl_strData = vl_strData & vl_strWork
            ' [振込指定日]
            vl_strData = vl_strData & VB6.Format(vl_Recordset.Fields("取組日").Value, "mmdd")
            ' [仕向銀行コード]
            vl_Ret = pnfs_FormatN(vl_Recordset.Fields("仕向銀行コード").Value, 4, _
                        vl_strWork)
            vl_strData = vl_strData & vl_strWork
            ' [仕向銀行名]
            vl_Ret = pnfs_FormatC(vl_Recordset.Fields("仕向銀行名カナ").Value, 15, _
                        vl_strWork)
            vl_strData = vl_strData & vl_strWork
            ' [仕向支店コード]
            vl_Ret = pnfs_FormatN(vl_Recordset.Fields("仕向支店コード").Value, 3, _
                        vl_strWork)
            vl_strData = vl_strData & vl_strWork

            ' [仕向支店名]
            vl_Ret = pnfs_FormatC(vl_Recordset.Fields("仕向支店名カナ").Value, 15, _
                        vl_strWork)
            vl_strData = vl_strData & vl_strWork
            ' [預金種目]
            vl_Ret = pnfs_FormatN(vl_Recordset.Fields("預金種目").Value, 1, _
                        vl_strWork)
            vl_strData = vl_strData & vl_strWork
            ' [口座番号]
            vl_Ret = pnfs_FormatN(vl_Recordset.Fields("口座番号").Value, 7, _
                        vl_strWork)

            vl_strData = vl_strData & vl_strWork
            ' [ダミー]
            vl_strData = vl_strData & New String(" ", 17)

            vl_Recordset.Close()
            'DATA
            If vru_Info.flgCRLF = 1 Then
                ' The 120-character record is padded with spaces or cut to RecSize: RecSize 200
                ' adds 80 spaces, and RecSize 100 drops the last 20 characters. PrintLine ends the
                ' record with a line break.
                If vru_Info.RecSize > Len(vl_strData) Then
                    'レコードサイズに満たない場合
                    vl_strData = vl_strData & New String(" ", vru_Info.RecSize - Len(vl_strData))
                    PrintLine(vrs_FileNo, vl_strData)           '書き込み
                Else
                    'レコードサイズを超える場合
                    vl_strData = Left(vl_strData, vru_Info.RecSize)
                    PrintLine(vrs_FileNo, vl_strData)           '書き込み
                End If
            Else
                ' Without CRLF, Print writes the record with no line break, so records follow one
                ' another as a continuous run of RecSize-wide blocks.
                If vru_Info.RecSize > Len(vl_strData) Then
                    'レコードサイズに満たない場合
                    vl_strData = vl_strData & New String(" ", vru_Info.RecSize - Len(vl_strData))
                    Print(vrs_FileNo, vl_strData)             '書き込み
                Else
                    'レコードサイズを超える場合
                    vl_strData = Left(vl_strData, vru_Info.RecSize)
                    Print(vrs_FileNo, vl_strData)             '書き込み
                End If

            End If

            TraceLog.DebugLog(vgs_UserID, "終了")

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            TraceLog.DebugLog(vgs_UserID, "終了")
            ' 5999 is above 1000, so pffs_ChangeDBtoZEN closes the file and stops.
            pnfs_makeH_DBtoZEN = 5999
            vrs_ErrMsg = vrs_ErrMsg + vbCrLf + "    (エラー番号=" & Err.Number & ") " & Err.Description
            vrs_ErrMsg = vrs_ErrMsg + vbCrLf + "    makeH_DBtoZEN : システムエラー"
        End Try
    End Function

    ' END設定
    Private Function pnfs_makeE_DBtoZEN(ByRef vru_Info As InfoDBZEN, _
                                        ByRef vrs_FileNo As Integer, _
                                        ByRef vrs_ErrMsg As String) As Integer
        ' Builds the end record, '9' plus 199 spaces (200 characters), sized to RecSize like the
        ' others, and optionally followed by the Chr(26) end-of-file character.
        TraceLog.DebugLog(vgs_UserID, "開始")

        Try
            Dim vl_strData As String
            pnfs_makeE_DBtoZEN = 0

            ' エンドレコードを作成する
            vl_strData = ""
            vl_strData = vl_strData & "9"
            vl_strData = vl_strData & New String(" ", 199)

            If vru_Info.flgCRLF = 1 Then
                If vru_Info.RecSize > Len(vl_strData) Then
                    vl_strData = vl_strData & New String(" ", vru_Info.RecSize - Len(vl_strData))
                    PrintLine(vrs_FileNo, vl_strData)              ' 書き込み
                Else
                    vl_strData = Left(vl_strData, vru_Info.RecSize)
                    PrintLine(vrs_FileNo, vl_strData)              ' 書き込み
                End If
                ' In line mode, Chr(26) is written on its own after the record's line break.
                If vru_Info.flgEOF = 1 Then
                    ' EOFを書き込む
                    Print(vrs_FileNo, Chr(26))
                End If
            Else
                If vru_Info.RecSize > Len(vl_strData) Then
                    vl_strData = vl_strData & New String(" ", vru_Info.RecSize - Len(vl_strData))
                Else
                    vl_strData = Left(vl_strData, vru_Info.RecSize)
                End If
                ' Without line breaks, Chr(26) is appended directly to the sized record before it
                ' is written.
                If vru_Info.flgEOF = 1 Then
                    '   EOFを書き込む
                    vl_strData = vl_strData & Chr(26)               ' 26 = EOFコード
                End If
                Print(vrs_FileNo, vl_strData)
            End If

            TraceLog.DebugLog(vgs_UserID, "終了")
        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            TraceLog.DebugLog(vgs_UserID, "終了")
            pnfs_makeE_DBtoZEN = 5999
            vrs_ErrMsg = vrs_ErrMsg + vbCrLf + "    (エラー番号=" & Err.Number & ") " & Err.Description
            vrs_ErrMsg = vrs_ErrMsg + vbCrLf + "    makeE_DBtoZEN : システムエラー"
        End Try


    End Function
    '-*******************************************************************************
    ' 機能   : データレコード設定(DB -> 全銀ZEN)
    ' 戻り値  : 0 - 正常
    '          5999 - エラー
    ' 引数    : vru_Info(変換情報)(IN)
    '          vrs_FileNo(ファイルNo)(IN)
    '          vrs_flgSend(振込金額0円を除くか)(IN)
    '          vrs_ErrMSg(エラー時に設定するメッセージ)(OUT)
    '-*******************************************************************************
    Private Function pnfs_makeD_DBtoZEN(ByRef vru_Info As InfoDBZEN, _
                                        ByRef vrs_FileNo As Integer, _
                                        ByRef vrs_flgSend As Object, _
                                        ByRef vrs_ErrMsg As String) As Integer
        ' Writes one data record per 総振らくらくデータ row: the single DATA_ID row in single-item mode,
        ' otherwise every row of the send header, ordered by the header's sort setting from
        ' pnfs_SortSQL. A non-zero vrs_flgSend leaves out rows whose 振込金額 is 0. Returns 0, or 5999
        ' on any error.
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim vl_Recordset As Recordset
        Dim vl_strData As String
        Dim vl_strWork As String
        Dim vl_strSql As String

        Try
            pnfs_makeD_DBtoZEN = 0
            If vgs_Tesagyo Then
                ' 手作業の場合
                vl_strSql = "Select * From 総振らくらくデータ Where [DATA_ID] = " & vru_Info.DBfno
            Else
                vl_strSql = "Select * From 総振らくらくデータ Where [送信HEAD_ID] = " & vru_Info.DBfno
                ' 振込金額=0円の再送信
                If vrs_flgSend <> 0 Then
                    vl_strSql = vl_strSql & " And ([振込金額] <> 0)"
                End If
                ' pnfs_SortSQL returns '' for an unknown sort setting or on error, and then no
                ' ORDER BY is added.
                vl_strWork = pnfs_SortSQL(vru_Info.DBfno)
                vl_strSql = vl_strSql & vl_strWork

            End If
            vl_Recordset = vgo_IRDB.Execute(vl_strSql)

            Do While vl_Recordset.EOF = False

                ' データレコードを作成する
                ' [レコード区分]
                vl_strData = "2"

                ' Record widths are 1 + 4 + 15 + 3 + 15 + 4 + 1 + 7 + 30 + 10 + 1 + 10 + 10 + 2 +
                ' 7 = 120 characters before RecSize sizing.
                Dim vl_Ret As Integer
                ' [被仕向銀行コード]
                vl_Ret = pnfs_FormatN(vl_Recordset.Fields("被仕向銀行コード").Value, 4, vl_strWork)
                vl_strData = vl_strData & vl_strWork

                ' [被仕向銀行名]
                vl_Ret = pnfs_FormatC(vl_Recordset.Fields("被仕向銀行名カナ").Value, 15, vl_strWork)
                vl_strData = vl_strData & vl_strWork

                ' [被仕向支店コード]
                vl_Ret = pnfs_FormatN(vl_Recordset.Fields("被仕向支店コード").Value, 3, vl_strWork)
                vl_strData = vl_strData & vl_strWork

                ' [被仕向支店名]
                vl_Ret = pnfs_FormatC(vl_Recordset.Fields("被仕向支店名カナ").Value, 15, vl_strWork)
                vl_strData = vl_strData & vl_strWork

                ' [代行業者コード]
                vl_strData = vl_strData & "0000"

                ' [預金種目]
                vl_Ret = pnfs_FormatN(CStr(vl_Recordset.Fields("預金種目").Value), 1, vl_strWork)
                vl_strData = vl_strData & vl_strWork

                ' [口座番号]
                vl_Ret = pnfs_FormatN(vl_Recordset.Fields("口座番号").Value, 7, vl_strWork)
                vl_strData = vl_strData & vl_strWork

                ' [受取人名]
                vl_Ret = pnfs_FormatC(vl_Recordset.Fields("受取人名カナ").Value, 30, vl_strWork)
                vl_strData = vl_strData & vl_strWork

                ' [振込金額]
                vl_Ret = pnfs_FormatN(CStr(vl_Recordset.Fields("振込金額").Value), 10, vl_strWork)
                ' The amount is turned into text first, then zero-padded to 10 digits, so 15000
                ' becomes '0000015000'.
                vl_strData = vl_strData & vl_strWork

                ' [識別表示]
                vl_strData = vl_strData & "0"

                ' [受取人番号1]
                vl_Ret = pnfs_FormatC(vl_Recordset.Fields("受取人番号1").Value, 10, vl_strWork)
                vl_strData = vl_strData & vl_strWork

                ' [受取人番号2]
                vl_Ret = pnfs_FormatC(vl_Recordset.Fields("受取人番号2").Value, 10, vl_strWork)
                vl_strData = vl_strData & vl_strWork

                ' [EDI情報]
                vl_strData = vl_strData & "7 "

                ' [振込区分] ---> スペース
                vl_strData = vl_strData & New String(" ", 7)

                'DATA
                If vru_Info.flgCRLF = 1 Then
                    ' Sized to RecSize and written exactly as the header record is.
                    If vru_Info.RecSize > Len(vl_strData) Then
                        'レコードサイズに満たない場合
                        vl_strData = vl_strData & New String(" ", vru_Info.RecSize - Len(vl_strData))
                        PrintLine(vrs_FileNo, vl_strData)           '書き込み
                    Else
                        'レコードサイズを超える場合
                        vl_strData = Left(vl_strData, vru_Info.RecSize)
                        PrintLine(vrs_FileNo, vl_strData)           '書き込み
                    End If
                Else
                    If vru_Info.RecSize > Len(vl_strData) Then
                        'レコードサイズに満たない場合
                        vl_strData = vl_strData & New String(" ", vru_Info.RecSize - Len(vl_strData))
                        Print(vrs_FileNo, vl_strData)             '書き込み
                    Else
                        'レコードサイズを超える場合
                        vl_strData = Left(vl_strData, vru_Info.RecSize)
                        Print(vrs_FileNo, vl_strData)             '書き込み
                    End If

                End If

                vl_Recordset.MoveNext()

            Loop

            vl_Recordset.Close()
            TraceLog.DebugLog(vgs_UserID, "終了")

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            TraceLog.DebugLog(vgs_UserID, "終了")
            pnfs_makeD_DBtoZEN = 5999
            vrs_ErrMsg = vrs_ErrMsg + vbCrLf + "    (エラー番号=" & Err.Number & ") " & Err.Description
            vrs_ErrMsg = vrs_ErrMsg + vbCrLf + "    makeD_DBtoZEN : システムエラー"
        End Try

    End Function
    '-*******************************************************************************
    ' 機能   : トレーラレコード設定(DB -> 全銀ZEN)
    ' 戻り値  : 0 - 正常
    '          5999 - エラー
    ' 引数    : vru_Info(変換情報)(IN)
    '           vrs_FileNo(ファイルNo)(IN)
    '           vrs_ErrMSg(エラー時に設定するメッセージ)
    '-*******************************************************************************
    Private Function pnfs_makeT_DBtoZEN(ByRef vru_Info As InfoDBZEN, _
                                        ByRef vrs_FileNo As Integer, _
                                        ByRef vrs_flgSend As Integer, _
                                        ByRef vrs_ErrMsg As String) As Integer
        Dim vl_strWork As String

        ' Builds the trailer: '8', a 6-digit count and a 12-digit total, followed by 181 spaces,
        ' giving 200 characters before sizing. For example, 3 items totalling 150000 give
        ' '8000003000000150000' followed by spaces. Returns 0, or 5999 on any error.
        TraceLog.DebugLog(vgs_UserID, "開始")

        Try
            pnfs_makeT_DBtoZEN = 0

            Dim vl_Recordset As Recordset
            Dim vl_strSql As String
            If vgs_Tesagyo Then
                ' Aliases make the single data row look like a send header, so the code below
                ' reads 送信件数 and 合計金額 in both modes; the count is 1 and the total is that row's
                ' 振込金額.
                vl_strSql = "Select 振込金額 AS 合計金額, 1 AS 送信件数 From 総振らくらくデータ Where [DATA_ID] = " & vru_Info.DBfno
            Else
                vl_strSql = "総振らくらく送信ヘッダ"
                vl_strSql = "Select * From " & vl_strSql & " Where [送信HEAD_ID] = " & vru_Info.DBfno

            End If
            vl_Recordset = vgo_IRDB.Execute(vl_strSql)
            ' トレーラレコードを作成する
            Dim vl_strData As String = ""

            ' [レコード区分]
            vl_strData = "8"

            Dim vl_Ret As Integer
            '   [送信件数]
            vl_Ret = pnfs_FormatN(CStr(vl_Recordset.Fields("送信件数").Value), 6, vl_strWork)
            vl_strData = vl_strData & vl_strWork

            '   [合計金額]
            vl_Ret = pnfs_FormatN(CStr(vl_Recordset.Fields("合計金額").Value), 12, vl_strWork)
            vl_strData = vl_strData & vl_strWork

            '   [ダミー]
            vl_strData = vl_strData & New String(" ", 181)


            vl_Recordset.Close()

            'DATA
            If vru_Info.flgCRLF = 1 Then
                If vru_Info.RecSize > Len(vl_strData) Then
                    'レコードサイズに満たない場合
                    vl_strData = vl_strData & New String(" ", vru_Info.RecSize - Len(vl_strData))
                    PrintLine(vrs_FileNo, vl_strData)           '書き込み
                Else
                    'レコードサイズを超える場合
                    vl_strData = Left(vl_strData, vru_Info.RecSize)
                    PrintLine(vrs_FileNo, vl_strData)           '書き込み
                End If
            Else
                If vru_Info.RecSize > Len(vl_strData) Then
                    'レコードサイズに満たない場合
                    vl_strData = vl_strData & New String(" ", vru_Info.RecSize - Len(vl_strData))
                    Print(vrs_FileNo, vl_strData)             '書き込み
                Else
                    'レコードサイズを超える場合
                    vl_strData = Left(vl_strData, vru_Info.RecSize)
                    Print(vrs_FileNo, vl_strData)             '書き込み
                End If

            End If

            TraceLog.DebugLog(vgs_UserID, "終了")

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            TraceLog.DebugLog(vgs_UserID, "終了")
            pnfs_makeT_DBtoZEN = 5999
            vrs_ErrMsg = vrs_ErrMsg + vbCrLf + "    (エラー番号=" & Err.Number & ") " & Err.Description
            vrs_ErrMsg = vrs_ErrMsg + vbCrLf + "    makeT_DBtoZEN : システムエラー"
        End Try
    End Function

    ''' <summary>
    ''' Formats a value into a fixed-width digit field and returns 0, or 102 when the value is not a
    ''' whole number. NULL gives all zeros ('0000' at width 4), and '' gives spaces. 123 at width 7
    ''' gives '0000123', and -5 at width 4 gives '-005', with the minus sign taking one place.
    ''' Values with more digits than the width are not cut: 12345 at width 4 stays '12345'.
    ''' </summary>
    Private Function pnfs_FormatN(ByRef vrs_Value As Object, _
                                  ByRef vrs_DataSize As Integer, _
                                  ByRef vrs_ReturnString As String) As Integer
        Dim vl_Pic As String

        If IsDBNull(vrs_Value) Then
            vl_Pic = New String("0", vrs_DataSize)
            vrs_ReturnString = VB6.Format(0, vl_Pic)
            pnfs_FormatN = 0
            TraceLog.DebugLog(vgs_UserID, "終了")
        Else
            ' On Error Resume Next covers the remaining branch, so a failing conversion does not
            ' stop the record from being built.
            On Error Resume Next
            If CStr(vrs_Value) = "" Then
                vrs_ReturnString = New String(" ", vrs_DataSize)
                pnfs_FormatN = 0
                TraceLog.DebugLog(vgs_UserID, "終了")
            ElseIf pffs_isSeisuu(vrs_Value, 1) = 0 Then
                ' Non-numeric or fractional values such as '12A' or 1.5 become spaces with code
                ' 102; negatives pass because 1 is given as vrs_Minus.
                vrs_ReturnString = New String(" ", vrs_DataSize)
                pnfs_FormatN = 102
            Else
                If Val(vrs_Value) < 0 Then
                    vl_Pic = New String("0", vrs_DataSize - 1)
                    vrs_ReturnString = VB6.Format(Val(vrs_Value), vl_Pic)
                Else
                    vl_Pic = New String("0", vrs_DataSize)
                    vrs_ReturnString = VB6.Format(Val(vrs_Value), vl_Pic)
                End If

                pnfs_FormatN = 0
            End If
        End If
    End Function
    ''' <summary>
    ''' Formats text into a fixed-width field and returns 101 when it had to be cut, otherwise 0.
    ''' NULL becomes spaces; strings are right-trimmed, then padded with spaces or cut, so 'ABC' at
    ''' width 5 gives 'ABC  '. Non-strings go through Str, which puts a space before non-negative
    ''' numbers, so 123 at width 5 gives ' 123 '.
    ''' </summary>
    Private Function pnfs_FormatC(ByRef vrs_Value As Object, _
                              ByRef vrs_DataSize As Integer, _
                              ByRef vrs_ReturnString As String) As Integer

        Dim vl_String As String

        If IsDBNull(vrs_Value) Then
            vl_String = ""
        Else
            If TypeName(vrs_Value) <> "String" Then
                vl_String = Str(vrs_Value)
            Else
                vl_String = RTrim(vrs_Value)
            End If
        End If

        ' Len counts characters, so the width here is in characters, not bytes.
        If Len(vl_String) > vrs_DataSize Then
            vrs_ReturnString = Left(vl_String, vrs_DataSize)
            Return 101
        Else
            vrs_ReturnString = vl_String & New String(" ", vrs_DataSize - Len(vl_String))
        End If
        Return 0

    End Function
    ''' <summary>
    ''' Returns -1 (True) for a whole number and 0 otherwise; with vrs_Minus 0, negatives also
    ''' return 0. For example, '12' gives -1, '1.5' gives 0, and '-3' gives -1 with vrs_Minus 1 but
    ''' 0 with vrs_Minus 0. Callers therefore test the result against 0.
    ''' </summary>
    Public Function pffs_isSeisuu(ByRef vrs_InData As Object, ByRef vrs_Minus As Integer) As Integer

        If Not IsNumeric(vrs_InData) Then
            Return 0
        ElseIf CDbl(vrs_InData) <> Int(CDbl(vrs_InData)) Then
            Return 0
        End If

        If vrs_Minus = 0 Then
            If CDbl(vrs_InData) < 0 Then
                Return 0
            End If
        End If
        Return -1
    End Function
    ''' <summary>
    ''' Returns the ORDER BY clause for a send header's data rows, chosen by that header's ソート順D
    ''' value from 0 to 8. Every order ends with DATA_ID, so rows with equal keys keep a fixed
    ''' order.
    ''' </summary>
    Public Function pnfs_SortSQL(ByRef vrs_InfoDBfno As Integer) As String
        Dim vl_recordset As Recordset
        Dim vl_sqlstr As String
        Dim vl_sortnum As Integer
        TraceLog.DebugLog(vgs_UserID, "開始")

        Try
            pnfs_SortSQL = ""
            vl_sqlstr = "Select [ソート順D] From 総振らくらくヘッダ Where [送信HEAD_DATA_ID] = " & vrs_InfoDBfno
            vl_recordset = vgo_IRDB.Execute(vl_sqlstr)
            ' With no matching header, vl_sortnum keeps its initial 0 and the order is by DATA_ID;
            ' a value outside 0 to 8 leaves the result ''.
            If vl_recordset.EOF = False Then
                vl_sortnum = vl_recordset.Fields("ソート順D").Value
            End If
            vl_recordset.Close()
            Select Case vl_sortnum
                Case Is = 0
                    pnfs_SortSQL = " Order By [DATA_ID]"
                Case Is = 1
                    pnfs_SortSQL = " Order By [被仕向銀行コード],[被仕向支店コード],[受取人名ソートカナ],[DATA_ID]"
                Case Is = 2
                    pnfs_SortSQL = " Order By [被仕向銀行コード],[被仕向支店コード],[受取人番号１],[DATA_ID]"
                Case Is = 3
                    pnfs_SortSQL = " Order By [被仕向銀行コード],[被仕向支店コード],[受取人番号２],[DATA_ID]"
                Case Is = 4
                    pnfs_SortSQL = " Order By [受取人名ソートカナ],[DATA_ID]"
                Case Is = 5
                    pnfs_SortSQL = " Order By [受取人番号１],[DATA_ID]"
                Case Is = 6
                    pnfs_SortSQL = " Order By [受取人番号２],[DATA_ID]"
                Case Is = 7
                    pnfs_SortSQL = " Order By [訂正方法],[状態],[DATA_ID]"
                Case Is = 8
                    pnfs_SortSQL = " Order By [当初会社コード],[DATA_ID]"
            End Select

            TraceLog.DebugLog(vgs_UserID, "終了")

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            TraceLog.DebugLog(vgs_UserID, "終了")
            pnfs_SortSQL = ""
        End Try
    End Function

    ''' <summary>
    ''' Copies the correction database into a backup file when the first row of 自動バックアップ設定TBL has
    ''' バックアップ = 1. The backup starts with a 256-byte area holding a short text with the database
    ''' name and size, followed by the database bytes. It is deleted again when its length is not
    ''' the database size + 256. vgo_IRDB is disposed before the copy, so it must be reopened before
    ''' further database work.
    ''' </summary>
    Public Sub pfss_AutoBackUp()
        ' (ＤＢ自動バックアップの実行)

        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim fno As Integer
        Dim buffer() As Byte

        Dim Rec_Copy As Recordset

        Dim KEY_1 As String

        '自動バックアップ設定データ検索
        Dim FDBPATH As String
        KEY_1 = "select * from 自動バックアップ設定TBL"
        Rec_Copy = vgo_IRDB.Execute(KEY_1)

        ' Without a stored location, the backup goes next to the database: the whole path is
        ' upper-cased and ACCDB is replaced by BAK, so 'C:\Data\x.accdb' becomes 'C:\DATA\X.BAK'.
        If Rec_Copy.Fields("バックアップ").Value = 1 Then
            'Null値チェック
            If IsDBNull(Rec_Copy.Fields("保存場所").Value) = True Then
                'Null値だったら
                FDBPATH = vgs_IRDB.ToUpper.Replace("ACCDB", "BAK")
            Else
                'NULL以外ならば
                FDBPATH = Rec_Copy.Fields("保存場所").Value
            End If
            Rec_Copy.Close()

            vgo_IRDB.Dispose()

            '保存場所パスの最後のフォルダー区分へのポインタ
            Dim Point_EndFolder As Integer
            '保存場所パス
            Dim File_Path2 As String

            ' Scans the path backwards byte by byte for the last '\'. File_Path2 keeps the folder
            ' with its trailing backslash, so 'C:\BK\a.bak' gives 'C:\BK\'.
            Point_EndFolder = Len(FDBPATH)
            Do While True
                If AnsiUtils.AnsiMidB(FDBPATH, Point_EndFolder, 1) = "\" Then
                    File_Path2 = AnsiUtils.AnsiLeftB(FDBPATH, Point_EndFolder)
                    Exit Do
                End If
                Point_EndFolder = Point_EndFolder - 1
            Loop

            ' A missing folder shows message 1101 with the target path and ends without copying.
            If System.IO.Directory.Exists(File_Path2) = False Then 'フォルダーが存在しない場合、処理を抜ける

                Call MessageService.DispMsg(1101, FDBPATH)

                TraceLog.DebugLog(vgs_UserID, "終了")

                Exit Sub
            End If

            Dim vl_DBSize As Integer
            Dim DBFile_Size As String

            vl_DBSize = FileLen(vgs_IRDB)

            DBFile_Size = "FBWIN" & "," & "らくらく.accdb" & "," & vl_DBSize

            ' An existing backup is deleted first, since opening a file in Binary mode does not
            ' shorten it.
            If System.IO.File.Exists(FDBPATH) = True Then
                Kill(FDBPATH)
            End If
            'ファイルを作成してDBファイルの情報を書き込む
            fno = FreeFile()
            FileOpen(fno, FDBPATH, OpenMode.Binary, OpenAccess.Write)
            FilePut(fno, DBFile_Size)
            ' Seek to &H101, byte 257, so the copied database starts right after the 256-byte area
            ' at the front.
            Seek(fno, &H101)

            ReDim buffer(0 To 255)
            Dim Size As Integer = vl_DBSize
            Dim fno2 As Integer
            fno2 = FreeFile()
            FileOpen(fno2, vgs_IRDB, OpenMode.Binary, OpenAccess.Read)

            ' Copies in 256-byte blocks while more than 256 bytes remain, then reads exactly the
            ' remainder. A 1000-byte file goes as three blocks (768 bytes) and a final 232-byte
            ' block; a 512-byte file as one block and a final 256.
            Do While Size > 256
                FileGet(fno2, buffer)
                FilePut(fno, buffer)
                Size = Size - 256
            Loop

            ReDim buffer(0 To Size - 1)

            FileGet(fno2, buffer)
            FilePut(fno, buffer)
            FileClose(fno2)
            FileClose(fno)

            ' The length check catches a short copy: a 1000-byte database must give a 1256-byte
            ' backup, otherwise the file is deleted and message 1053 is shown.
            If FileLen(FDBPATH) <> vl_DBSize + 256 Then
                Kill(FDBPATH)
                Call MessageService.DispMsg(1053, "")
            End If
        Else
            Rec_Copy.Close()
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")

        Exit Sub

    End Sub

    ''' <summary>
    ''' Returns whether the folder part of a file path exists. It finds the last '\' with repeated
    ''' InStr calls, takes the text before it and asks GetAttr for its attributes. Under On Error
    ''' Resume Next, a failing GetAttr leaves Err.Number non-zero, which yields False.
    ''' 'C:\A\B\x.accdb' checks 'C:\A\B'.
    ''' </summary>
    Private Function pnfs_DirectoryExists(ByRef d_DBPath As String) As Boolean
        ' DB格納ディレクトリの存在確認を行う

        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim vl_i As Integer
        Dim vl_ResultOfInStr As Integer
        Dim vl_strDirectory As String
        Dim vl_intFileAttr As Integer

        On Error Resume Next

        ' ディレクトリ部分を切り出す
        vl_i = InStr(1, d_DBPath, "\")
        vl_ResultOfInStr = 1
        pnfs_DirectoryExists = False


        ' Each pass looks for the next '\' after the last one found; when none is left the loop
        ' ends with vl_i on the last one.
        Do While vl_ResultOfInStr <> 0

            ' 上位ディレクトリから順に区切り位置を見つける
            vl_ResultOfInStr = InStr(vl_i + 1, d_DBPath, "\")
            If vl_ResultOfInStr <> 0 Then
                ' "\"の位置を記憶する
                vl_i = vl_ResultOfInStr

            End If

        Loop

        ' d_DBPathの文字列先頭から最後の"\"の手前までの文字列を得る
        vl_strDirectory = Left(d_DBPath, vl_i - 1)

        ' ディレクトリの属性を得る
        vl_intFileAttr = GetAttr(vl_strDirectory)
        ' Err.Numberが0なら処理は成功し、ディレクトリはあることになる
        ' Err.Numberが0以外なら処理は失敗し、ディレクトリはない

        pnfs_DirectoryExists = IIf(Err.Number <> 0, False, True)
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function

    ''' <summary>
    ''' Adjusts later opening-balance rows (code 0) of 総振残高照合 after an entry on vms_date, in its own
    ''' transaction. If the first row after vms_date is an opening row whose 直前残高日付 is on or before
    ''' vms_date, that row is moved to vms_date. Only then are the remaining later opening rows
    ''' raised or lowered by one item and vms_Value. Errors are logged and rolled back without
    ''' reaching the caller.
    ''' </summary>
    Public Function pffs_TyokuzenCHG(ByRef vms_Value As Decimal, ByRef vms_Plus As Boolean, ByRef vms_date As Date, ByRef vms_HeadID As Integer)

        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim vl_SQL_Zandaka As String

        Dim vl_Recordset As Recordset


        Try

            'DBコネクションON
            vgo_IRDB.BeginTrans()

            '順次更新（＋・－）
            Dim vl_Flg As Boolean = False
            vl_Flg = False

            Dim ZAN_vl_Recordset As Recordset

            vl_SQL_Zandaka = "select * from 総振残高照合 "
            vl_SQL_Zandaka = vl_SQL_Zandaka & "where HEAD_ID = " & vms_HeadID & " AND 日付 > #" & VB6.Format(vms_date, "yyyy/mm/dd") & "# "
            vl_SQL_Zandaka = vl_SQL_Zandaka & "order by 日付, 金額種類コード"
            vl_Recordset = vgo_IRDB.Execute(vl_SQL_Zandaka)

            ZAN_vl_Recordset = vl_Recordset
            With ZAN_vl_Recordset
                If ZAN_vl_Recordset.RecordCount = 0 Then
                    ' With no later rows there is nothing to move or adjust.
                    GoTo ZANkabuKOSIN
                End If
                .MoveFirst()

                '金額種類が一番目＝直前残高の場合
                Select Case (vl_Recordset.Fields("金額種類コード").Value)
                    Case 0
                        '   金額種類コード:直前残高
                        If vl_Recordset.Fields("直前残高日付").Value <= vms_date Then
                            ' Only the earliest later row is examined. For example, with vms_date
                            ' 4/10 and opening rows on 4/12 (直前残高日付 4/09) and 4/15, the 4/12 row
                            ' moves to 4/10.
                            vl_Recordset.Fields("日付").Value = vms_date
                            ZAN_vl_Recordset.Update()
                            vl_Flg = True

                        End If


                End Select


ZANkabuKOSIN:

                ZAN_vl_Recordset.Close()
                ZAN_vl_Recordset = Nothing
            End With


            If vl_Flg = True Then
                vl_SQL_Zandaka = "select * from 総振残高照合 "
                ' The moved row now carries vms_date itself, so it falls outside 日付 > vms_date; in
                ' the example above only the 4/15 row is picked.
                vl_SQL_Zandaka = vl_SQL_Zandaka & "where HEAD_ID = " & vms_HeadID & " AND 金額種類コード = 0 AND 日付 > #" & VB6.Format(vms_date, "yyyy/mm/dd") & "#"
                vl_Recordset = vgo_IRDB.Execute(vl_SQL_Zandaka)

                ZAN_vl_Recordset = vl_Recordset
                With ZAN_vl_Recordset
                    If ZAN_vl_Recordset.RecordCount = 0 Then
                        GoTo ZANKOSIN2
                    End If

                    Do Until .EOF = True
                        ' Each later opening row changes by exactly one item and vms_Value per
                        ' call. With vms_Plus False, count 10 and balance 90000 become 9 and 90000
                        ' minus vms_Value.
                        If vms_Plus = True Then
                            'PC件数
                            vl_Recordset.Fields("PC件数").Value = vl_Recordset.Fields("PC件数").Value + 1
                            'PC残高
                            vl_Recordset.Fields("PC残高").Value = vl_Recordset.Fields("PC残高").Value + vms_Value
                        Else
                            'PC件数
                            vl_Recordset.Fields("PC件数").Value = vl_Recordset.Fields("PC件数").Value - 1
                            'PC残高
                            vl_Recordset.Fields("PC残高").Value = vl_Recordset.Fields("PC残高").Value - vms_Value

                        End If
                        ZAN_vl_Recordset.Update()
                        .MoveNext()
                    Loop

ZANKOSIN2:
                    ZAN_vl_Recordset.Close()
                    ZAN_vl_Recordset = Nothing
                End With
            End If
            vgo_IRDB.CommitTrans()
        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            vgo_IRDB.RollbackTrans()
        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function


    ''' <summary>
    ''' Adds a withdrawal of vms_Kensu items and vms_Furikomi to 総振残高照合 for one header and date,
    ''' first making sure the date has its deposit (code 1) and balance (code 3) rows. All three
    ''' steps share one transaction. On error it is rolled back and the exception rethrown, so the
    ''' caller sees the failure and the later-date adjustment is skipped.
    ''' </summary>
    Public Function pffs_ZandakaWRT(ByVal vms_HDNumber As Integer, _
                                    ByVal vms_Hiduke As Date, _
                                    ByVal vms_Furikomi As Decimal, _
                                    ByVal vms_Kensu As Integer)
        Dim vl_sqlstr As String
        Dim vl_Recordset As Recordset
        Dim rs_IN As Recordset
        Dim rs_OUT As Recordset

        TraceLog.DebugLog(vgs_UserID, "開始")

        Try
            'DBコネクションON
            vgo_IRDB.BeginTrans()


            '入金レコード
            vl_sqlstr = "select * from 総振残高照合 where HEAD_ID = " & vms_HDNumber & " and 日付 = #" & VB6.Format(vms_Hiduke, "yyyy/mm/dd") & "# AND 金額種類コード = " & 1
            vl_Recordset = vgo_IRDB.Execute(vl_sqlstr)

            rs_IN = vl_Recordset
            With rs_IN
                ' A missing deposit row is created with count, PC balance and bank balance all 0,
                ' so pfss_ZandakaKeisan finds a full set of rows for the date.
                If rs_IN.RecordCount = 0 Then
                    rs_IN.AddNew(False)
                    'ヘッダＩＤ
                    vl_Recordset.Fields("HEAD_ID").Value = vms_HDNumber
                    '日付
                    vl_Recordset.Fields("日付").Value = vms_Hiduke
                    '金額種類コード
                    vl_Recordset.Fields("金額種類コード").Value = 1
                    '金額種類
                    vl_Recordset.Fields("金額種類").Value = "入金金額"
                    'PC件数
                    vl_Recordset.Fields("PC件数").Value = 0
                    'PC残高
                    vl_Recordset.Fields("PC残高").Value = 0
                    '銀行残高
                    vl_Recordset.Fields("銀行残高").Value = 0

                    rs_IN.Update()

                End If
                rs_IN.Close()
                rs_IN = Nothing
            End With

            '残高レコード
            vl_sqlstr = "select * from 総振残高照合 where HEAD_ID = " & vms_HDNumber & " and 日付 = #" & VB6.Format(vms_Hiduke, "yyyy/mm/dd") & "# AND 金額種類コード = " & 3
            vl_Recordset = vgo_IRDB.Execute(vl_sqlstr)

            rs_IN = vl_Recordset
            With rs_IN
                ' The balance row gets only its key fields here; pfss_ZandakaKeisan fills its
                ' count and balance later.
                If rs_IN.RecordCount = 0 Then
                    rs_IN.AddNew(False)
                    'ヘッダＩＤ
                    vl_Recordset.Fields("HEAD_ID").Value = vms_HDNumber
                    '日付
                    vl_Recordset.Fields("日付").Value = vms_Hiduke
                    '金額種類コード
                    vl_Recordset.Fields("金額種類コード").Value = 3
                    '金額種類
                    vl_Recordset.Fields("金額種類").Value = "残高"
                    rs_IN.Update()
                End If
                rs_IN.Close()
                rs_IN = Nothing
            End With

            '出金レコード
            vl_sqlstr = "select * from 総振残高照合 where HEAD_ID = " & vms_HDNumber & " and 日付 = #" & VB6.Format(vms_Hiduke, "yyyy/mm/dd") & "# AND 金額種類コード = " & 2
            vl_Recordset = vgo_IRDB.Execute(vl_sqlstr)

            rs_OUT = vl_Recordset
            With rs_OUT
                ' The withdrawal is stored as a negative PC balance, which pfss_ZandakaKeisan then
                ' adds. An existing row accumulates: count 2 and -30000 plus 1 item of 5000 give 3
                ' and -35000.
                If rs_OUT.RecordCount = 0 Then
                    rs_OUT.AddNew(False)
                    'ヘッダＩＤ
                    vl_Recordset.Fields("HEAD_ID").Value = vms_HDNumber
                    '日付
                    vl_Recordset.Fields("日付").Value = vms_Hiduke
                    '金額種類コード
                    vl_Recordset.Fields("金額種類コード").Value = 2
                    '金額種類
                    vl_Recordset.Fields("金額種類").Value = "出金金額"
                    'PC件数
                    vl_Recordset.Fields("PC件数").Value = vms_Kensu
                    'PC残高
                    vl_Recordset.Fields("PC残高").Value = vms_Furikomi * -1
                    '銀行残高
                    vl_Recordset.Fields("銀行残高").Value = 0
                Else
                    '件数
                    vl_Recordset.Fields("PC件数").Value = vl_Recordset.Fields("PC件数").Value + vms_Kensu
                    'PC残高
                    vl_Recordset.Fields("PC残高").Value = vl_Recordset.Fields("PC残高").Value + vms_Furikomi * -1
                End If
                rs_OUT.Update()

                rs_OUT.Close()
                rs_OUT = Nothing
            End With

            vgo_IRDB.CommitTrans()

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)

            vgo_IRDB.RollbackTrans()
            Throw ex

        End Try

        ' After the commit, later opening balances are lowered by this amount; vl_Flg False
        ' selects subtraction in pffs_TyokuzenCHG.
        Dim vl_Flg As Boolean
        vl_Flg = False
        pffs_TyokuzenCHG(vms_Furikomi, vl_Flg, vms_Hiduke, vms_HDNumber)

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function

    ''' <summary>
    ''' Creates the opening-balance row (code 0) for header vgs_FileNO on vms_NextHiduke, with
    ''' vms_PCCnt, vms_PCZan, bank balance 0 and 直前残高日付 vms_Hiduke. An existing row for that date is
    ''' left unchanged. This routine opens no transaction of its own.
    ''' </summary>
    Public Function pffs_TyokuzenWRT(ByRef vms_NextHiduke As Date, ByRef vms_Hiduke As Date, ByRef vms_PCCnt As Integer, ByRef vms_PCZan As Decimal)

        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim KEY_1 As String
        Dim rs1 As Recordset
        Dim rs As Recordset

        KEY_1 = "select * from 総振残高照合 where 日付 = #" & VB6.Format(vms_NextHiduke, "yyyy/mm/dd") & "# and 金額種類コード = 0"
        ' Format with '0' writes the header ID as plain digits, so 12 becomes '12'.
        KEY_1 = KEY_1 & " and HEAD_ID = " & VB6.Format(vgs_FileNO, "0") & " "
        rs1 = vgo_IRDB.Execute(KEY_1)

        If rs1.RecordCount = 0 Then
            rs = vgo_IRDB.Execute("総振残高照合")

            With rs
                .AddNew(False)
                'ヘッダＩＤ
                rs.Fields("HEAD_ID").Value = vgs_FileNO
                '日付
                rs.Fields("日付").Value = vms_NextHiduke
                '金額種類コード
                rs.Fields("金額種類コード").Value = 0
                '金額種類
                rs.Fields("金額種類").Value = "直前残高"
                'PC件数
                rs.Fields("PC件数").Value = vms_PCCnt
                'PC残高
                rs.Fields("PC残高").Value = vms_PCZan
                '銀行残高
                rs.Fields("銀行残高").Value = 0
                '直前残高日付
                rs.Fields("直前残高日付").Value = vms_Hiduke
                .Update()
                .Close()
            End With
        End If

        rs1.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function


    '==============================================================================
    '   機能： 当方センター確認コードの通信暗証を取得する
    '   引数： vrs_CenterCD … 当方センター確認コード
    '   戻値： 通信暗証（登録がない、または読めない場合は ""）
    '   備考: FM_IRS01 が Security.Encrypt と EBICDIC で 総振らくらくヘッダ.通信暗証 に保存したものを、
    '         同じキーで復号する。同じコードのヘッダが複数ある場合は最後に保存されたもの
    '==============================================================================
    Public Function pffs_GetAnsyo(ByVal vrs_CenterCD As String) As String
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim vl_Ansyo As Object = Nothing
        Dim vl_RS As Recordset

        pffs_GetAnsyo = ""
        Try
            vgo_QD = vgo_IRDB.ViewsCommand("Q_IKM_S通信暗証")
            ' The center code is bound as PARAM1 of the saved query rather than pasted into SQL
            ' text.
            vgo_QD.set_Parameters("PARAM1", vrs_CenterCD)
            vl_RS = vgo_QD.Execute
            ' Only the recordset's current row is decrypted; with no row, or on any error, the
            ' result stays ''.
            If vl_RS.RecordCount > 0 Then
                Call EBICDIC.pfss_fromRSToVariant(vl_RS, "通信暗証", vl_Ansyo)
                Call Security.Decrypt(vl_Ansyo, "YOUR_ENCRYPTION_KEY")
                pffs_GetAnsyo = vl_Ansyo
            End If
            vl_RS.Close()
        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    '==============================================================================
    '   機能： 総振らくらくヘッダ（vgs_FileNO）の訂正方法別件数・合計件数を明細から再算出する
    '   引数： なし
    '   戻値： なし
    '   備考: トランザクションは呼出元が開く（FM_IRM02 は明細の削除と同じトランザクション、
    '         FM_IRM03 は再算出だけのトランザクション）
    '==============================================================================
    Public Sub pfss_HeadUpdate()
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim vl_Kensu As Recordset
        Dim vl_Head As Recordset
        '訂正方法別件数（添字 1:再振込 2:組戻し 3:手作業 4:保留）
        Dim vl_Cnt(4) As Integer
        Dim vl_Goukei As Integer

        ' Each row read from this query gives a 訂正方法 and its 件数 for header vgs_FileNO.
        vgo_QD = vgo_IRDB.ViewsCommand("Q_IRM03_S訂正方法別件数")
        vgo_QD.set_Parameters("PARAM1", vgs_FileNO)
        vl_Kensu = vgo_QD.Execute

        vl_Goukei = 0
        Do While Not vl_Kensu.EOF
            ' Cancelled details were received as 保留 and are counted by their method like the rest.
            If Not IsDBNull(vl_Kensu.Fields("訂正方法").Value) Then
                ' Only methods 1 to 4 are stored by index; vl_Cnt(4) spans 0 to 4 and index 0 is
                ' never written. Other or NULL methods still count in 合計件数. For example, rows
                ' (1,3), (2,1) and (NULL,2) give 再振込 3, 組戻し 1 and 合計 6.
                If vl_Kensu.Fields("訂正方法").Value >= 1 And vl_Kensu.Fields("訂正方法").Value <= 4 Then
                    ' A method appearing in two rows keeps the later row's count, while the total
                    ' adds both.
                    vl_Cnt(vl_Kensu.Fields("訂正方法").Value) = vl_Kensu.Fields("件数").Value
                End If
            End If
            vl_Goukei = vl_Goukei + vl_Kensu.Fields("件数").Value
            vl_Kensu.MoveNext()
        Loop
        vl_Kensu.Close()

        ' The header ID is bound as a parameter. The header row must exist, since its fields are
        ' written without a row check.
        vl_Head = vgo_IRDB.Execute("SELECT * FROM 総振らくらくヘッダ WHERE HEAD_ID = PARAM1", New Dictionary(Of String, Object) From {{"PARAM1", vgs_FileNO}})
        ' Methods that had no rows stay 0 because the array starts zeroed.
        vl_Head.Fields("再振込件数").Value = vl_Cnt(1)
        vl_Head.Fields("組戻し件数").Value = vl_Cnt(2)
        vl_Head.Fields("手作業件数").Value = vl_Cnt(3)
        vl_Head.Fields("保留件数").Value = vl_Cnt(4)
        vl_Head.Fields("合計件数").Value = vl_Goukei
        vl_Head.Update()
        vl_Head.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
End Module
