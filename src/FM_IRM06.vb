' Runs the inquiry screen of the transfer program: the user picks a center and a 当方センター確認コード,
' enters two passwords and starts a send, then the received fixed-length file FRECEIVE is loaded
' into the work tables Ｗ振込ＨＴTBL and Ｗ総振ＤTBL before control moves to FM_IRM07. pnss_Syokai checks
' the inputs, builds the send record and calls FileSend.pffs_FileSend. On a zero result
' pnss_FileToDB opens vgo_MainDB and reads FRECEIVE record by record, sending each record to
' pnss_TransHD, pnss_TransDT or pnss_TransTR by its first character. A header must come before its
' details and trailer, because the ID returned by pnss_TransHD links them to it. RirekiInfo is
' filled in stages by these methods and written as one history entry with result "0" or "9".
Imports System.IO
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank
Imports PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' Screen switches go through pnss_HideAndShow, which sets closeBtn so that FormClosing lets the
''' close through. Any other user close is cancelled.
''' </summary>
Friend Class FM_IRM06
	Inherits PCBank.FBWCommon.BaseForm
	'---ファイルレイアウト
	'ヘッダー
	Private Structure FSENDHD
		''' <summary>
		''' The width in each attribute must match the count passed to InputString in the matching
		''' reader. Changing one without the other shifts every later field of the record.
		''' </summary>
		<VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public データ区分() As Char
		<VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 種別コード() As Char
		<VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public コード区分() As Char
		<VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 依頼人コード() As Char
		<VBFixedString(40), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=40)> Public 依頼人名() As Char
		<VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public 取組日() As Char
		<VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public 仕向銀行コード() As Char
		<VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public 仕向銀行名() As Char
		<VBFixedString(3), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Public 仕向支店コード() As Char
		<VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public 仕向支店名() As Char
		<VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 預金種目() As Char
		<VBFixedString(7), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=7)> Public 口座番号() As Char
		<VBFixedString(17), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=17)> Public ダミー() As Char
		<VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 改行コード() As Char
	End Structure
	'データ
	Private Structure FSENDDT
		''' <summary>
		''' This is the layout of a "2" record, read by pnss_TransDT. Its two 顧客コード fields are
		''' routed into different columns according to 識別コード by pnss_TransKokyaku.
		''' </summary>
		<VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public データ区分() As Char
		<VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public 被仕向銀行コード() As Char
		<VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public 被仕向銀行名() As Char
		<VBFixedString(3), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Public 被仕向支店コード() As Char
		<VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public 被仕向支店名() As Char
		<VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public 手形交換所番号() As Char
		<VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 預金種目() As Char
		<VBFixedString(7), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=7)> Public 口座番号() As Char
		<VBFixedString(30), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public 受取人名() As Char
		<VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 振込金額() As Char
		<VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 新規コード() As Char
		<VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 顧客コード1() As Char
		<VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 顧客コード2() As Char
		<VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 振込指定区分() As Char
		<VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 識別コード() As Char
		<VBFixedString(7), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=7)> Public ダミー() As Char
		<VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 改行コード() As Char
	End Structure
	'トレーラー
	Private Structure FSENDTR
		''' <summary>
		''' This is the layout of an "8" record, read by pnss_TransTR. Its 合計件数 and 振込金額 update the
		''' header row and the history totals.
		''' </summary>
		<VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public データ区分() As Char
		<VBFixedString(6), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)> Public 合計件数() As Char
		<VBFixedString(12), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=12)> Public 振込金額() As Char
		<VBFixedString(101), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=101)> Public ダミー() As Char
		<VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 改行コード() As Char
	End Structure
	'---変　数
	Private vmo_RS_Com As Recordset
	''' <summary>
	''' Load sets this to 0. When VisibleChanged finds it at 1, that handler skips its reset once
	''' and puts the flag back to 0.
	''' </summary>
	Private vms_HelpFLG As Integer

	'----処理していいか? 03/12/26
	Private visibleEvent As Boolean    'visiblechangeイベントを処理するか否か
	''' <summary>
	''' pnss_HideAndShow sets this to True just before Me.Close. FormClosing only lets a UserClosing
	''' close through when this is True.
	''' </summary>
	Private closeBtn As Boolean        'Bugfix 20040315

    ''' <summary>
    ''' pnss_Syokai sets the user, program and operation, pnss_TransHD sets the date and OtherInfo,
    ''' and pnss_TransTR sets the totals. pnss_FileToDB may override these values and then writes
    ''' the ResultID.
    ''' </summary>
    Private RirekiInfo As RirekiLog.strRirekiInfo

	''' <summary>
	''' These three buffers are overwritten for every record read, so they only ever hold the record
	''' being converted.
	''' </summary>
	Private vmu_FSENDHD As FSENDHD
	Private vmu_FSENDDT As FSENDDT
	Private vmu_FSENDTR As FSENDTR
	Private vmu_F020 As cdz_Common.F020
    ''' <summary>
    ''' pnss_Kouza_RD resets this to 0 and then adds 1 for each non-blank code it puts into
    ''' ocbo_TouCenter.
    ''' </summary>
    Private vgs_ToKen As Integer

    ''' <summary>
    ''' Load fills slots 0 to 5 with the screen buttons. Slots 3 and 5 are then enabled only when
    ''' the matching security flag is "1".
    ''' </summary>
    Private ocmd_GamenStatus(6) As Button
    ''' <summary>
    ''' Load puts ocsc_ToolButton_0 into slot 0.
    ''' </summary>
    Private ocsc_ToolButton(1) As Button

    ''' <summary>
    ''' The automatic backup runs before Application.Exit, so it happens on every exit made through
    ''' the menu or the tool button.
    ''' </summary>
    Private Sub pnss_End()
        TraceLog.DebugLog(vgs_UserID, "開始")
        cdz_IRM.pfss_AutoBackUp()

        TraceLog.DebugLog(vgs_UserID, "終了")
        Application.Exit()

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' closeBtn must be True before Me.Close. Me.Close raises FormClosing with UserClosing, and
    ''' without the flag the close would be cancelled and the unload message shown.
    ''' </summary>
    Private Sub pnss_HideAndShow(ByRef showForm As System.Windows.Forms.Form) ' Ver1.1.3
        TraceLog.DebugLog(vgs_UserID, "開始")

        showForm.Show() ' Ver1.1.3
        closeBtn = True
        Me.Close() ' Ver1.1.3

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '２００８／１２／８　TORIKUMI
    Private Sub pnss_Kouza_RD()
        Dim vls_SQL As String
        Dim vlo_RS As Recordset

        TraceLog.DebugLog(vgs_UserID, "開始")

        ' The query lists the 当方センター確認コード values filed under the bank center code shown in
        ' olbl_GinCenter. The GROUP BY on both codes returns each pair only once.
        vls_SQL = " select  DISTINCTROW "
        vls_SQL = vls_SQL & " 当方センター確認コード"
        vls_SQL = vls_SQL & " from 総振らくらくヘッダ"

        ' Single quotes in the label text are doubled, so the text stays inside the SQL string
        ' literal.
        vls_SQL = vls_SQL & " where 銀行センター確認コード = '" & Replace(olbl_GinCenter.Text, "'", "''") & "'"

        vls_SQL = vls_SQL & " GROUP BY 銀行センター確認コード, 当方センター確認コード"

        vlo_RS = vgo_IRDB.Execute(vls_SQL)

        vgs_ToKen = 0
        'コンボボックスをクリア
        Me.ocbo_TouCenter.Items.Clear()

        ' When no rows come back, the combo stays empty and the count stays at 0.
        If vlo_RS.EOF Then
            vgs_ToKen = 0
        Else
            Do Until vlo_RS.EOF()
                ' Concatenating with "" turns a DBNull into an empty string before Trim runs. Null
                ' and blank codes are therefore left out of both the combo and the count.
                If Trim(vlo_RS.Fields("当方センター確認コード").Value & "") <> "" Then

                    Me.ocbo_TouCenter.Items.Add(vlo_RS.Fields("当方センター確認コード").Value)
                    vgs_ToKen = vgs_ToKen + 1

                End If
                vlo_RS.MoveNext()
            Loop
        End If

        vlo_RS.Close()
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

	'総振ファイルを総振らくらくテーブルへ変換
	'戻り値：True=正常終了
	Private Function pnss_FileToDB() As Boolean
		Dim vla_RecNum As Integer 'ヘッダーのレコード通番
		Dim vla_HeadOn As Integer 'ヘッダー有
		Dim vla_FileNo As Integer
		Dim vla_Kubun As Byte
        Dim vlo_RS As Recordset
        Dim vls_SQL As String

        TraceLog.DebugLog(vgs_UserID, "開始")

		'Error Goto
		On Error GoTo ErrorHandle

        ' This assigns the shared vgo_MainDB. pnss_TransHD, pnss_TransDT and pnss_TransTR all use
        ' it, so it must be open before the read loop starts.
        connStr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vgs_MainDBName & ";" & _
        "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        vgo_MainDB = New Database(connStr)

        ' This counts header records. When it ends above 1, the history entry shows the count
        ' instead of one header's details.
        vla_HeadOn = 0 ' Ver1.1.6 20040129

        ' Both work tables are emptied in one committed transaction before reading, so afterwards
        ' they hold only the rows from this FRECEIVE.
        vgo_MainDB.BeginTrans()
        vls_SQL = "delete * from Ｗ振込ＨＴTBL"
        vgo_MainDB.ExecuteNonQuery(vls_SQL, True)

        vls_SQL = "delete * from Ｗ総振ＤTBL"
        vgo_MainDB.ExecuteNonQuery(vls_SQL, True)

        vgo_MainDB.CommitTrans()

		' FRECEIVE is opened from vgs_Path for input with record length cgs_FILE_120. An error
		' while opening goes straight to ErrorHandle.
		vla_FileNo = FreeFile()
        FileOpen(vla_FileNo, vgs_Path + "FRECEIVE", OpenMode.Input,,,cgs_FILE_120)

		' The condition 1 = 0 returns no rows, only the table's columns. pnss_TransDT uses those
		' columns as a staging row and to build its column list.
		vlo_RS = vgo_MainDB.Execute("SELECT * FROM Ｗ総振ＤTBL WHERE 1 = 0")

		Do Until EOF(vla_FileNo)
			' Only the record's first character is read, to decide the record kind. A first
			' character that is not a digit cannot convert to the Byte, and that also ends in
			' ErrorHandle.
			vla_Kubun = InputString(vla_FileNo, 1)
			' Stepping back one character puts the file position on the record's first character
			' again, so each reader consumes the whole 122 characters itself. For example, at
			' position 1 the peek moves to 2 and this line returns to 1.
			Seek(vla_FileNo, Seek(vla_FileNo) - 1)  '１バイト前
			Select Case vla_Kubun
				' The ID of the newly inserted header row is kept in vla_RecNum for the details
				' and trailer that follow it.
				Case "1"
					'依頼
                    vla_RecNum = pnss_TransHD(vla_FileNo)
					vla_HeadOn = vla_HeadOn + 1
				' Each detail is linked to the most recent header. A detail read before any header
				' gets vla_RecNum's initial value of 0.
				Case "2"
					'明細
					Call pnss_TransDT(vla_FileNo, vla_RecNum, vlo_RS)

				Case "8"
					'合計
					Call pnss_TransTR(vla_FileNo, vla_RecNum)

				' A "9" record ends the loop. Nothing after it in the file is read.
				Case "9"
					Exit Do

				' Any other record kind aborts the whole conversion through the error handler.
				Case Else
					GoTo ErrorHandle

			End Select
		Loop
        ' The connection is disposed once the loop ends, and before the history entry is written.
        vgo_MainDB.Dispose()

        ' Ver1.1.6 Start 20040219
        '２件以上の場合は、(?件照会)と表示
        If vla_HeadOn > 1 Then
            With RirekiInfo
                .FurikomiDate = Date.MinValue
                .TotalCount = 0
                .TotalValue = 0
                .OtherInfo = vla_HeadOn & "件照会"
            End With
        End If
        ' Ver1.1.6 End 20040219

        '履歴追加 03/12/26
        RirekiInfo.UseDateTime = Now
        RirekiInfo.ResultID = "0"
        RirekiLog.pfss_RirekiJoho(RirekiInfo)

		FileClose(vla_FileNo)

		pnss_FileToDB = True

        TraceLog.DebugLog(vgs_UserID, "終了")

		Exit Function

' Errors rethrown by the three record readers arrive here as well. This path rolls back the open
' transaction on vgo_MainDB, logs the error, closes the file, returns False and records history
' with ResultID "9".
ErrorHandle:

        ' Ver1.1.6 List9
        vgo_MainDB.RollbackTrans()
        vgo_MainDB.Dispose()
        ' Ver1.1.6 20040203

        TraceLog.ErrorLog(vgs_UserID, Err.Description)
		MsgBox("DEBUG:変換エラー")
		FileClose(vla_FileNo)
		pnss_FileToDB = False

        '履歴追加 03/12/26
        RirekiInfo.ResultID = "9"
        RirekiLog.pfss_RirekiJoho(RirekiInfo)
        TraceLog.DebugLog(vgs_UserID, "終了")
	End Function

	Private Sub pnss_GamenJoho()
        TraceLog.DebugLog(vgs_UserID, "開始")
        ' FM_IRM01 is enabled before it is shown, so the user can work with it as soon as this
        ' form closes.
        FM_IRM01.Enabled = True
        Call pnss_HideAndShow(FM_IRM01) ' Ver1.1.3

        TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

	Private Sub pnss_GamenHoukoku()
        TraceLog.DebugLog(vgs_UserID, "開始")
        Call pnss_HideAndShow(FM_IRM08) ' Ver1.1.3

        TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	Private Sub pnss_GamenSoushin()
        TraceLog.DebugLog(vgs_UserID, "開始")
        Call pnss_HideAndShow(FM_IRM05) ' Ver1.1.3

        TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' Only a True result from the inquiry leads to FM_IRM07. DoEvents lets pending window messages
	''' run before this form is replaced.
	''' </summary>
	Private Sub pnss_M5_Syoukai()

        TraceLog.DebugLog(vgs_UserID, "開始")
		If pnfs_preSyokai() Then
			System.Windows.Forms.Application.DoEvents()
			Call pnss_HideAndShow(FM_IRM07)
		End If

        TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

    '送信ファイルを作成して総振検索
    Private Function pnfs_preSyokai() As Boolean
        TraceLog.DebugLog(vgs_UserID, "開始")

        pnfs_preSyokai = pnss_Syokai()

        Dim FReceiveFName As String = vgs_Path & "FRECEIVE"
        If vgs_FReceiveFSendLeftFlag = False And File.Exists(FReceiveFName) = True Then
            Kill(FReceiveFName)
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

	'総振検索を行う送信ファイルを作成する
	'True＝送信処理のみ行った
	Private Function pnss_Syokai() As Boolean
        Dim vla_HenSoushinRec As FileSend.Send_Global
        Dim vla_goI As Integer
        Dim vla_SyokaiKahi As Short

        TraceLog.DebugLog(vgs_UserID, "開始")

		pnss_Syokai = False

		'--センター選択チェック
		If Me.ocbo_Center.SelectedIndex = -1 Then
			vla_SyokaiKahi = 7249
			Call cdz_Common.pfss_ErrMsg(vla_SyokaiKahi) '照会先センターを選択して下さい
			Me.ocbo_Center.Select()
            TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Function
		End If

        '--登録済みチェック
        If Me.ocbo_TouCenter.SelectedIndex = -1 Then
            vla_SyokaiKahi = 7129
            Call cdz_Common.pfss_ErrMsg(vla_SyokaiKahi) '未登録の依頼人です.
            Me.ocbo_TouCenter.Select()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If
        '--暗証チェック
        If pffs_CheackTusin(Me.otxt_TsuushinPass.Text, True) = False Then
            Me.otxt_TsuushinPass.Select()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If
        If pffs_CheackSosin(Me.otxt_SoushinPass.Text, True) = False Then '上段暗証が正しく入力されていない場合はブレーク
            Me.otxt_SoushinPass.Select()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If
        '---送信バッファ作成
        If Me.ocbo_How.SelectedIndex = 0 Then
            vla_HenSoushinRec.ServiceNum = 213 '合計
        Else
            vla_HenSoushinRec.ServiceNum = 212 '全明細
        End If
        ' The send uses the bank center code from the label and the 当方 code typed or picked in the
        ' combo, together with both passwords as entered.
        vla_HenSoushinRec.CenterCode1 = Me.olbl_GinCenter.Text
        vla_HenSoushinRec.CenterCode2 = Me.ocbo_TouCenter.Text
        vla_HenSoushinRec.PassWord1 = Me.otxt_TsuushinPass.Text
        vla_HenSoushinRec.PassWord2 = Me.otxt_SoushinPass.Text
        vla_HenSoushinRec.CycleCode = "01"
        If Me.ocbo_How.SelectedIndex = 0 Then
            vla_HenSoushinRec.SendProc = 2
        Else
            vla_HenSoushinRec.SendProc = 1
        End If

        vla_HenSoushinRec.ItakuCode = ""
        '---送信ファイル作成
        With RirekiInfo
            .UseDateTime = Now
            .UserID = vgs_UserID
            .ProgramID = "FM_IRM06"
            .OperateID = "110"
        End With

        '--- 1.1試験前 03/10/11
        Dim parentForm As System.Windows.Forms.Form = CType(Me, System.Windows.Forms.Form)
        ' A result of 0 converts the received file. A result of 1 returns False after re-enabling
        ' the tool button, without writing history. Any other value writes history with ResultID
        ' "9".
        vla_goI = FileSend.pffs_FileSend(parentForm, vla_HenSoushinRec)
        ' This form is passed to pffs_FileSend as the parent and is activated again once the send
        ' returns.
        Call Me.Activate() ' Ver1.1.4

        Select Case vla_goI
            ' Ver1.1.2 20040115
            Case 0
                'Ver1.1.6 Start 20040209
                'DBの変換部分をモジュール化 （list12）
                If pnss_FileToDB() = False Then
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Function
                End If

            Case 1
                ocsc_ToolButton_0.Enabled = True
                ocsc_ToolButton_0.Select()
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Function
            Case Else '送信できなかった
                '履歴追加 03/12/26
                RirekiInfo.ResultID = "9"
                Call RirekiLog.pfss_RirekiJoho(RirekiInfo)
                TraceLog.DebugLog(vgs_UserID, "終了")

                Exit Function '送信できなかった
        End Select

        ' True is reached only when the send returned 0 and the file converted without error.
        pnss_Syokai = True

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

	Private Sub pnss_TargetDisp()
		Dim vli_SentaKbn As Integer
		Dim vls_SQL As String

        TraceLog.DebugLog(vgs_UserID, "開始")
		'総合振込
        If Me.ocbo_Center.SelectedIndex = 0 Then
            vli_SentaKbn = 1
        Else
            vli_SentaKbn = 2
        End If

		vls_SQL = "SELECT 銀行センター確認コード, センター識別, 相手センター名, 使用通信モード, "
		vls_SQL = vls_SQL & "使用電話番号, 通信モード１, 有無１, 使用の有無１, 電話番号１, "
		vls_SQL = vls_SQL & "通信モード２, 有無２, 使用の有無２, 電話番号２, 通信モード３, 有無３, 使用の有無３, 電話番号３, データ圧縮機能有無 "
		vls_SQL = vls_SQL & "From 通信情報TBL WHERE センター識別 = " & vli_SentaKbn

		vmo_RS_Com = vgo_DB.Execute(vls_SQL)
		' Only the first matching row is used. With no row, both labels are blanked.
		If vmo_RS_Com.EOF = False Then
            Me.olbl_GinCenter.Text = vmo_RS_Com.Fields("銀行センター確認コード").Value()
            Me.olbl_Call.Text = vmo_RS_Com.Fields("使用電話番号").Value()
        Else
            Me.olbl_GinCenter.Text = ""
            Me.olbl_Call.Text = ""
        End If
        vmo_RS_Com.Close()
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub


    '１メッセージを総振らくらくテーブルにセット
    Private Sub pnss_TransDT(ByRef vas_FileNo As Integer, ByRef vas_HDNumber As Integer, ByVal vao_RS As Recordset)

        TraceLog.DebugLog(vgs_UserID, "開始")

        'Error Goto
        On Error GoTo ErrorHandle

        ' Each detail row is inserted and committed in its own transaction. A later failure
        ' therefore does not undo details that were already written.
        vgo_MainDB.BeginTrans()

        'データレコード
        vmu_FSENDDT.データ区分 = InputString(vas_FileNo, 1)
        vmu_FSENDDT.被仕向銀行コード = InputString(vas_FileNo, 4)
        vmu_FSENDDT.被仕向銀行名 = InputString(vas_FileNo, 15)
        vmu_FSENDDT.被仕向支店コード = InputString(vas_FileNo, 3)
        vmu_FSENDDT.被仕向支店名 = InputString(vas_FileNo, 15)
        vmu_FSENDDT.手形交換所番号 = InputString(vas_FileNo, 4)
        vmu_FSENDDT.預金種目 = InputString(vas_FileNo, 1)
        vmu_FSENDDT.口座番号 = InputString(vas_FileNo, 7)
        vmu_FSENDDT.受取人名 = InputString(vas_FileNo, 30)
        vmu_FSENDDT.振込金額 = InputString(vas_FileNo, 10)
        vmu_FSENDDT.新規コード = InputString(vas_FileNo, 1)
        vmu_FSENDDT.顧客コード1 = InputString(vas_FileNo, 10)
        vmu_FSENDDT.顧客コード2 = InputString(vas_FileNo, 10)
        vmu_FSENDDT.振込指定区分 = InputString(vas_FileNo, 1)
        vmu_FSENDDT.識別コード = InputString(vas_FileNo, 1)
        vmu_FSENDDT.ダミー = InputString(vas_FileNo, 7)
        vmu_FSENDDT.改行コード = InputString(vas_FileNo, 1)
        vmu_FSENDDT.改行コード = InputString(vas_FileNo, 1)

        '総振らくらくテーブル書き込み
        vao_RS.AddNew(True)
        vao_RS.Fields("データ区分２").Value = Val(vmu_FSENDDT.データ区分)
        vao_RS.Fields("被仕向銀行コード").Value = vmu_FSENDDT.被仕向銀行コード
        ' Blank bank, branch and recipient names are stored as Nothing rather than as padded
        ' spaces.
        vao_RS.Fields("被仕向銀行名カナ").Value = IIf(Trim(vmu_FSENDDT.被仕向銀行名) = "", Nothing, Trim(vmu_FSENDDT.被仕向銀行名))
        vao_RS.Fields("被仕向支店コード").Value = vmu_FSENDDT.被仕向支店コード
        vao_RS.Fields("被仕向支店名カナ").Value = IIf(Trim(vmu_FSENDDT.被仕向支店名) = "", Nothing, Trim(vmu_FSENDDT.被仕向支店名))
        vao_RS.Fields("手形交換所番号").Value = vmu_FSENDDT.手形交換所番号
        ' Val turns the numeric text into numbers. For example, "0000012345" in 振込金額 becomes
        ' 12345.
        vao_RS.Fields("預金種目").Value = Val(vmu_FSENDDT.預金種目)
        vao_RS.Fields("口座番号").Value = vmu_FSENDDT.口座番号
        vao_RS.Fields("受取人名カナ").Value = IIf(Trim(vmu_FSENDDT.受取人名) = "", Nothing, Trim(vmu_FSENDDT.受取人名))
        vao_RS.Fields("振込金額").Value = Val(vmu_FSENDDT.振込金額)
        vao_RS.Fields("新規コード").Value = Val(vmu_FSENDDT.新規コード)
        vao_RS.Fields("顧客コード１").Value = vmu_FSENDDT.顧客コード1
        vao_RS.Fields("顧客コード２").Value = vmu_FSENDDT.顧客コード2
        vao_RS.Fields("識別コード").Value = vmu_FSENDDT.識別コード
        ' This call must come after 顧客コード１, 顧客コード２ and 識別コード are set, because it reads those
        ' fields to fill the routed columns.
        Call pnss_TransKokyaku(vao_RS)
        If Trim(vmu_FSENDDT.振込指定区分) = "" Then
            vao_RS.Fields("振込指定区分").Value = 0
        Else
            vao_RS.Fields("振込指定区分").Value = Val(vmu_FSENDDT.振込指定区分)
        End If
        ' DID ties the detail row to the ID that pnss_TransHD returned for its header.
        vao_RS.Fields("DID").Value = vas_HDNumber

        Dim vla_goI As Integer
        Dim fls_SQL As String
        Dim vls_SQL1 As String
        fls_SQL = " "
        vls_SQL1 = ""
        vls_SQL1 = vls_SQL1 & "INSERT INTO Ｗ総振ＤTBL ("
        ' Columns 0 and 1 are left out of the INSERT. Every other column is listed, with fls_SQL
        ' supplying the separator after the first. For columns A, B, C and D the list comes out as
        ' "( C , D".
        For vla_goI = 0 To vao_RS.DataSource.Columns.Count - 1  'Ver2.1.1 変換後フィールドに合わせて修正(11/29)
            If vla_goI <> 1 Then
                If (vla_goI <> 0) Then
                    vls_SQL1 = vls_SQL1 & fls_SQL & vao_RS.DataSource.Columns(vla_goI).ColumnName
                    fls_SQL = " ,"
                End If
            End If
        Next
        vls_SQL1 = vls_SQL1 & ") VALUES ("
        fls_SQL = " "
        For vla_goI = 0 To vao_RS.DataSource.Columns.Count - 1  'Ver2.1.1 変換後フィールドに合わせて修正(11/29)
            If vla_goI <> 1 Then
                If (vla_goI <> 0) Then
                    ' Every value is turned into text, passed through SqlRC0 and wrapped in double
                    ' quotes, so each column is sent as a quoted literal. A DBNull value becomes
                    ' an empty string through ToString.
                    vls_SQL1 = vls_SQL1 & fls_SQL & """" & SqlRC0(vao_RS.DataSource.Rows(vao_RS.RecordPostion)(vla_goI).ToString) & """"
                    fls_SQL = " ,"
                End If
            End If
        Next
        vls_SQL1 = vls_SQL1 & ")"
        vls_SQL1 = SqlRC1(vls_SQL1)
        vgo_MainDB.ExecuteNonQuery(vls_SQL1, True)
        vgo_MainDB.CommitTrans()  'Database Commit(for Oracle 11/19)

        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Sub

' The transaction is rolled back and the error is rethrown, so pnss_FileToDB's handler ends the
' whole conversion.
ErrorHandle:

        vgo_MainDB.RollbackTrans()
        TraceLog.ErrorLog(vgs_UserID, Err.GetException)
        Throw Err.GetException

    End Sub


    ''' <summary>
    ''' This moves the two customer codes into the columns that match 識別コード and sets 付加位置 to 0 or 1.
    ''' Codes that are blank after RTrim are treated as Nothing.
    ''' </summary>
    Private Sub pnss_TransKokyaku(ByRef vro_RS As Recordset)
        Dim vls_Kokyaku1 As String
        Dim vls_Kokyaku2 As String

        TraceLog.DebugLog(vgs_UserID, "開始")

        vls_Kokyaku1 = RTrim(vro_RS.Fields("顧客コード１").Value)
        If vls_Kokyaku1 = "" Then
            vls_Kokyaku1 = Nothing
        End If

        vls_Kokyaku2 = RTrim(vro_RS.Fields("顧客コード２").Value)
        If vls_Kokyaku2 = "" Then
            vls_Kokyaku2 = Nothing
        End If

        ' A null 識別コード is stored as a space and then handled like the " " case.
        If IsDBNull(vro_RS.Fields("識別コード").Value) Then
            vro_RS.Fields("識別コード").Value = " "
        End If
        Select Case vro_RS.Fields("識別コード").Value
            Case " "
                ' A code of all ten zeros is not copied into 受取人番号, so that column keeps whatever
                ' value it already had.
                If vls_Kokyaku1 <> "0000000000" Then
                    vro_RS.Fields("受取人番号１").Value = vls_Kokyaku1
                End If
                If vls_Kokyaku2 <> "0000000000" Then
                    vro_RS.Fields("受取人番号２").Value = vls_Kokyaku2
                End If
                vro_RS.Fields("付加位置").Value = 0 'NULLにすること


            Case "A"
                If vls_Kokyaku1 <> "0000000000" Then
                    vro_RS.Fields("受取人番号１").Value = vls_Kokyaku1
                End If
                vro_RS.Fields("依頼人明細").Value = vls_Kokyaku2
                vro_RS.Fields("付加位置").Value = 0 'NULLにすること

                '総振の１４０の場合、DBには１４０を入れる。２００８/５/１２

            Case "B"
                If vls_Kokyaku1 <> "0000000000" Then
                    vro_RS.Fields("受取人番号１").Value = vls_Kokyaku1
                End If
                vro_RS.Fields("依頼人明細").Value = vls_Kokyaku2
                vro_RS.Fields("付加位置").Value = 1 'NULLにすること

            Case "C"
                ' Nothing joined with text gives just the text. For example, code 1 "ABC" with
                ' code 2 "DEF" gives "ABCDEF", and a blank code 1 with "DEF" gives "DEF".
                vro_RS.Fields("依頼人明細").Value = vls_Kokyaku1 & vls_Kokyaku2
                vro_RS.Fields("付加位置").Value = 0 'NULLにすること

            ' Case D fills the same column as case C but with 付加位置 1. B follows the same pattern
            ' against A.
            Case "D"
                vro_RS.Fields("依頼人明細").Value = vls_Kokyaku1 & vls_Kokyaku2
                vro_RS.Fields("付加位置").Value = 1 'NULLにすること

            Case "X"
                If vls_Kokyaku1 <> "0000000000" Then
                    vro_RS.Fields("受取人番号１").Value = vls_Kokyaku1
                End If
                vro_RS.Fields("依頼人番号").Value = vls_Kokyaku2
                vro_RS.Fields("付加位置").Value = 0 'NULLにすること


            Case "Y"
                vro_RS.Fields("ＥＤＩ明細").Value = vls_Kokyaku1 & vls_Kokyaku2
                vro_RS.Fields("付加位置").Value = 0 'NULLにすること

            ' For any other 識別コード, none of the routed columns are set.
            Case Else
                'NULLのまま

        End Select
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

	Private Function pnss_TransHD(ByRef vas_FileNo As Integer) As Integer
		Dim vla_RecNum As Integer

        Dim vls_SQL As String

        TraceLog.DebugLog(vgs_UserID, "開始")


        'Error Goto
		On Error GoTo ErrorHandle

        ' The header is inserted in its own transaction, which is committed only after the new ID
        ' has been read.
        vgo_MainDB.BeginTrans()

		'ヘッダーレコード
		vmu_FSENDHD.データ区分 = InputString(vas_FileNo, 1)
		vmu_FSENDHD.種別コード = InputString(vas_FileNo, 2)
		vmu_FSENDHD.コード区分 = InputString(vas_FileNo, 1)
		vmu_FSENDHD.依頼人コード = InputString(vas_FileNo, 10)
		vmu_FSENDHD.依頼人名 = InputString(vas_FileNo, 40)
		vmu_FSENDHD.取組日 = InputString(vas_FileNo, 4)
		vmu_FSENDHD.仕向銀行コード = InputString(vas_FileNo, 4)
		vmu_FSENDHD.仕向銀行名 = InputString(vas_FileNo, 15)
		vmu_FSENDHD.仕向支店コード = InputString(vas_FileNo, 3)
		vmu_FSENDHD.仕向支店名 = InputString(vas_FileNo, 15)
		vmu_FSENDHD.預金種目 = InputString(vas_FileNo, 1)
		vmu_FSENDHD.口座番号 = InputString(vas_FileNo, 7)
		vmu_FSENDHD.ダミー = InputString(vas_FileNo, 17)
		vmu_FSENDHD.改行コード = InputString(vas_FileNo, 1)
		vmu_FSENDHD.改行コード = InputString(vas_FileNo, 1)

		'総振らくらくテーブル書き込み
        Dim vcl_StrSQL As New System.Text.StringBuilder
        vcl_StrSQL.Append("INSERT INTO Ｗ振込ＨＴTBL(")

        vcl_StrSQL.Append("    データ区分１,")      'データ区分１
        vcl_StrSQL.Append("    種別コード,")   '種別コード
        vcl_StrSQL.Append("    ＣＤ区分,")     'ＣＤ区分
        vcl_StrSQL.Append("    依頼人コード,") '依頼人コード
        vcl_StrSQL.Append("    依頼人名カナ,") '依頼人名
        vcl_StrSQL.Append("    取組日,")       '取組日
        vcl_StrSQL.Append("    仕向銀行コード,") '仕向銀行コード
        vcl_StrSQL.Append("    仕向銀行名カナ,") '仕向銀行名
        vcl_StrSQL.Append("    仕向支店コード,") '仕向支店コード
        vcl_StrSQL.Append("    仕向支店名カナ,") '仕向支店名
        vcl_StrSQL.Append("    預金種目,")     '預金種目
        vcl_StrSQL.Append("    口座番号)")     '口座番号
        vcl_StrSQL.Append(" VALUES(")
        ' The numeric fields are written unquoted through Val and the text fields quoted through
        ' SqlRC0. Blank names become a single space here, whereas details store them as Nothing.
        vcl_StrSQL.Append("     " & Val(vmu_FSENDHD.データ区分) & " ,")
        vcl_StrSQL.Append("     " & Val(vmu_FSENDHD.種別コード) & " ,")
        vcl_StrSQL.Append("     " & Val(vmu_FSENDHD.コード区分) & " ,")
        vcl_StrSQL.Append("   """ & SqlRC0(vmu_FSENDHD.依頼人コード) & """,")
        vcl_StrSQL.Append("   """ & SqlRC0(IIf(Trim(vmu_FSENDHD.依頼人名) = "", " ", Trim(vmu_FSENDHD.依頼人名))) & """,")
        vcl_StrSQL.Append("   """ & SqlRC0(vmu_FSENDHD.取組日) & """,")
        vcl_StrSQL.Append("   """ & SqlRC0(vmu_FSENDHD.仕向銀行コード) & """,")
        vcl_StrSQL.Append("   """ & SqlRC0(IIf(Trim(vmu_FSENDHD.仕向銀行名) = "", " ", Trim(vmu_FSENDHD.仕向銀行名))) & """,")
        vcl_StrSQL.Append("   """ & SqlRC0(vmu_FSENDHD.仕向支店コード) & """,")
        vcl_StrSQL.Append("   """ & SqlRC0(IIf(Trim(vmu_FSENDHD.仕向支店名) = "", " ", Trim(vmu_FSENDHD.仕向支店名))) & """,")
        ' A blank 預金種目 is written as 0.
        If Trim(vmu_FSENDHD.預金種目) = "" Then
            vcl_StrSQL.Append("     " & 0 & " ,")
        Else
            vcl_StrSQL.Append("     " & Val(vmu_FSENDHD.預金種目) & " ,")
        End If
        vcl_StrSQL.Append("   """ & SqlRC0(vmu_FSENDHD.口座番号) & """)")

        'Ver1.1.6 Start 20040209
        '履歴の作成
        Dim vlo_RS As Recordset
        Dim vls_KouzaG As String

        '科目マスタ（送信 215)
        '振込時の台帳への記録内容 20040131
        vls_SQL = "CS預金種目 WHERE コード = " & Val(vmu_FSENDHD.預金種目)
        vlo_RS = vgo_DB.Execute(vls_SQL)

        If vlo_RS.EOF = True Then
            vls_KouzaG = ""
        Else
            vlo_RS.MoveFirst()
            vls_KouzaG = vlo_RS.Fields("内容").Value
        End If
        vlo_RS.Close()

        '履歴情報セット
        With RirekiInfo
            ' The date is built from the current year plus the first two and last two characters
            ' of 取組日, giving the pattern yyyy/XX/YY.
            .FurikomiDate = Format(Now, "yyyy") _
                    & "/" & Strings.Left(vmu_FSENDHD.取組日, 2) _
                    & "/" & Strings.Right(vmu_FSENDHD.取組日, 2)
            ' Ver1.1.6 結果の表示を「誰宛」から「総合振込」に変更のため Start 20040203
            .OtherInfo = vmu_FSENDHD.仕向銀行コード _
                    & "," & vmu_FSENDHD.仕向支店コード _
                    & "," & vls_KouzaG _
                    & "," & CInt(CStr(vmu_FSENDHD.口座番号)).ToString _
                    & "," & vmu_FSENDHD.依頼人コード
            ' Ver1.1.6 End 20040203
        End With
        'Ver1.1.6 End 20040209

        vgo_MainDB.ExecuteNonQuery(SqlRC1(vcl_StrSQL.ToString), True)

        '変換データ操作
        '------挿入されたデータのＩＤの最大値を取得
        'ADOのバズで取得
        Dim vlo_Comm As OleDb.OleDbCommand = vgo_MainDB.Command
        ' @@IDENTITY, run on the same connection right after the INSERT, returns the autonumber of
        ' the row just added. The trailer and the details use it as the header ID.
        vlo_Comm.CommandText = "SELECT @@IDENTITY As ID"
        Dim vlo_Reader As OleDb.OleDbDataReader = vlo_Comm.ExecuteReader()
        vlo_Reader.Read()
        vla_RecNum = CInt(vlo_Reader("ID").ToString)
        vlo_Reader.Close()

        pnss_TransHD = vla_RecNum

        vgo_MainDB.CommitTrans()  'Database Commit(for Oracle 11/19)

        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

ErrorHandle:
        vgo_MainDB.RollbackTrans()
        TraceLog.ErrorLog(vgs_UserID, Err.GetException)
        Throw Err.GetException

    End Function

	'トレーラーレコード
	Private Sub pnss_TransTR(ByRef vas_FileNo As Integer, ByRef vas_HDNumber As Integer)


        TraceLog.DebugLog(vgs_UserID, "開始")

        Try
            vgo_MainDB.BeginTrans()

            vmu_FSENDTR.データ区分 = InputString(vas_FileNo, 1)
            vmu_FSENDTR.合計件数 = InputString(vas_FileNo, 6)
            vmu_FSENDTR.振込金額 = InputString(vas_FileNo, 12)
            vmu_FSENDTR.ダミー = InputString(vas_FileNo, 101)
            vmu_FSENDTR.改行コード = InputString(vas_FileNo, 1)
            vmu_FSENDTR.改行コード = InputString(vas_FileNo, 1)

            '総振らくらくテーブルへ書き込み
            Dim vcl_StrSQL As New System.Text.StringBuilder
            vcl_StrSQL.Append("UPDATE Ｗ振込ＨＴTBL ")
            ' Val turns the padded text into numbers. For example, "000012" becomes 12.
            vcl_StrSQL.Append(" SET データ合計件数=" & Val(vmu_FSENDTR.合計件数))
            vcl_StrSQL.Append(" ,   合計金額=" & Val(vmu_FSENDTR.振込金額))
            vcl_StrSQL.Append(" ,   データ区分８=8")
            vcl_StrSQL.Append(" ,   振替済件数=0")
            vcl_StrSQL.Append(" ,   振替済金額=0")
            vcl_StrSQL.Append(" ,   振替不能件数=0")
            vcl_StrSQL.Append(" ,   振替不能金額=0")
            vcl_StrSQL.Append(" WHERE ID=" & vas_HDNumber)

            ' Ver1.1.3 List10
            With RirekiInfo
                .TotalCount = Val(vmu_FSENDTR.合計件数)
                .TotalValue = Val(vmu_FSENDTR.振込金額)
            End With

            vgo_MainDB.ExecuteNonQuery(vcl_StrSQL.ToString, True)

            vgo_MainDB.CommitTrans()  'Database Commit(for Oracle 11/19)

        Catch ex As Exception
            vgo_MainDB.RollbackTrans()
            TraceLog.ErrorLog(vgs_UserID, ex)
            Throw ex
        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

	Private Sub FM_IRM06_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' Starting from e.Cancel keeps a cancel that was already requested. Only a user close
        ' without closeBtn adds a cancel, shown with the unload message.
        Dim cancel As Boolean = e.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = e.CloseReason
        '閉じる以外は何もしない
        If (closeBtn = False) AndAlso (UnloadMode = System.Windows.Forms.CloseReason.UserClosing) Then
            Call cdz_Common.pfss_UnloadMSG()
            cancel = True
        End If
        e.Cancel = cancel

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	Public Sub m_End_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_End.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call pnss_End()
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' The form and the tool button are disabled during the inquiry, so a second click cannot start
    ''' another send, and are enabled again afterwards.
    ''' </summary>
    Public Sub m_M5_Syoukai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M5_Syoukai.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        ocsc_ToolButton_0.Enabled = False
        Me.Enabled = False
        Call pnss_M5_Syoukai()
        Me.Enabled = True
        ocsc_ToolButton_0.Enabled = True
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocbo_Center_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_Center.SelectedIndexChanged
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim vls_SenterName As String
        Dim vls_TelNo As String
        Dim vls_GinCenter As String
        ' When the selection is cleared, only the labels are emptied. The 当方 list keeps its items.
        If Me.ocbo_Center.SelectedIndex = -1 Then
            Me.olbl_GinCenter.Text = ""
            Me.olbl_Call.Text = ""

            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        'センター情報取得
        Call cdz_Common2.pfss_GetObvatroCenterInfo(VB6.GetItemData(Me.ocbo_Center, Me.ocbo_Center.SelectedIndex), vls_GinCenter, vls_TelNo, vls_SenterName)

        '表示
        Me.olbl_GinCenter.Text = vls_GinCenter
        Me.olbl_Call.Text = vls_TelNo

        '依頼人情報取得２００８／１２／８　TORIKUMI
        Call cdz_Common2.pfss_SetCompanyCodeList(Me.ocbo_TouCenter, Me.olbl_GinCenter.Text)

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocbo_TouCenter_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_TouCenter.SelectedIndexChanged
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' Picking a 当方 code fills the first password box with the value that pffs_GetAnsyo returns
        ' for that code.
        Me.otxt_TsuushinPass.Text = pffs_GetAnsyo(Me.ocbo_TouCenter.Text)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Each numbered button handler passes its own fixed index to ocmd_GamenStatus_Click, which
    ''' decides what the button does.
    ''' </summary>
    Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
        Dim Index As Integer = 0
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
        Dim Index As Integer = 1
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
        Dim Index As Integer = 2
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
        Dim Index As Integer = 3
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
        Dim Index As Integer = 4
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click
        Dim Index As Integer = 5
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_Click(ByRef vms_Index As Integer)

        TraceLog.DebugLog(vgs_UserID, "開始")
        ' Index 0 opens FM_IRM01, index 3 opens FM_IRM05 and index 5 opens FM_IRM08. Indices 1, 2
        ' and 4 do nothing.
        Select Case vms_Index
            Case 0
                '画面情報
                ' Ver1.1.3
                Call pnss_GamenJoho()
            Case 1

            Case 2

            Case 3
                '送信
                Call pnss_GamenSoushin()
            Case 4

            Case 5
                '報告
                Call pnss_GamenHoukoku()

        End Select

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    'UPGRADE_INFO (#B1031) ocsc_ToolButton ボタンは、Form_Load でロードされます。
    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        Dim Index As Integer = 0
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' The form and button stay disabled for the whole inquiry and are enabled again
        ' afterwards, as in the menu handler.
        ocsc_ToolButton_0.Enabled = False
        Me.Enabled = False

        Call ocsc_ToolButton_Click(Index)
        ocsc_ToolButton_0.Enabled = True
        Me.Enabled = True
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)

        TraceLog.DebugLog(vgs_UserID, "開始")
        ' Index 0 starts the same inquiry as the M5 menu item.
        Select Case vms_Index
            Case 0
                '通信開始

                Call pnss_M5_Syoukai()

        End Select

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    'UPGRADE_INFO (#B1031) ocsc_ToolButton0 ボタンは、Form_Load でロードされます。
    Private Sub ocsc_ToolButton0_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton0_0.Click
        Dim Index As Integer = 0
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton0_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton0_Click(ByRef vms_Index As Integer)

        TraceLog.DebugLog(vgs_UserID, "開始")
        ' Index 0 ends the application through pnss_End, backup included.
        Select Case vms_Index
            '終了
            Case 0
                Call pnss_End()

        End Select

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    Private Sub otxt_SoushinPass_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SoushinPass.Enter
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' The first six characters are selected on entry, so typing replaces an existing entry of
        ' up to that length.
        Me.otxt_SoushinPass.SelectionStart = 0
        Me.otxt_SoushinPass.SelectionLength = 6
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub otxt_TsuushinPass_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_TsuushinPass.Enter
        TraceLog.InfoLog(vgs_UserID, "開始")
        Me.otxt_TsuushinPass.SelectionStart = 0
        Me.otxt_TsuushinPass.SelectionLength = 6
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    '2008/06/04 ADD S.
    Private Sub FM_IRM06_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TraceLog.InfoLog(vgs_UserID, "開始")
        '2004/01/27 Start
        visibleEvent = False                'visiblechangeイベントの内容を処理するか否か
        ' The form is hidden while controls and lists are prepared. Together with visibleEvent,
        ' this keeps VisibleChanged from resetting the screen during that time.
        Me.Visible = False
        '2004/01/27 End

        'Array に Add
        ocmd_GamenStatus(0) = ocmd_GamenStatus_0
        ocmd_GamenStatus(1) = ocmd_GamenStatus_1
        ocmd_GamenStatus(2) = ocmd_GamenStatus_2
        ocmd_GamenStatus(3) = ocmd_GamenStatus_3
        ocmd_GamenStatus(4) = ocmd_GamenStatus_4
        ocmd_GamenStatus(5) = ocmd_GamenStatus_5

        'Array に Add
        ocsc_ToolButton(0) = ocsc_ToolButton_0

        ' The center list is filled before the form is shown, so the selection that VisibleChanged
        ' clears already has items.
        Call pfss_Magic(CType(Me, System.Windows.Forms.Form))
        vms_HelpFLG = 0
        Call cdz_Common2.pfss_SetObvatroCenterList(Me.ocbo_Center)

        Me.ocbo_How.Items.Add("合計のみ")
        Me.ocbo_How.Items.Add("全明細")
        ' "合計のみ" is preselected, so an inquiry defaults to ServiceNum 213 unless the user changes
        ' it.
        Me.ocbo_How.SelectedIndex = 0

        ' The send and report screen buttons are enabled only when their security flag is "1".
        If vgs_Sec_Soushin = "1" Then ' Ver1.1.4
            ocmd_GamenStatus(3).Enabled = True
        Else
            ocmd_GamenStatus(3).Enabled = False
        End If

        If vgs_Sec_Houkoku = "1" Then
            ocmd_GamenStatus(5).Enabled = True
        Else
            ocmd_GamenStatus(5).Enabled = False
        End If

        closeBtn = False
        '2004/01/27 Start
        Me.Visible = True     '2004/01/27
        ' visibleEvent is turned on only after Visible is set, so a VisibleChanged raised by that
        ' assignment returns early.
        visibleEvent = True   '2004/01/27
        '2004/01/27 End
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    '2008/06/04 ADD E.

    '2003/12/04
    Private Sub FM_IRM06_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        TraceLog.InfoLog(vgs_UserID, "開始")
        '2004/01/26 Start
        'Load中に，VisibleChangedが起動されてしまうため
        If (Me.Visible = False) OrElse (visibleEvent = False) Then
            '処理せず
            TraceLog.InfoLog(vgs_UserID, "終了")
            TraceLog.InfoLog(vgs_UserID, "終了")
            Return
        End If
        '2004/01/26 End

        If vms_HelpFLG = 1 Then
            vms_HelpFLG = 0
            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        'ここでテキストのクリアなど初期化
        Call pnss_TargetDisp()
        Me.otxt_TsuushinPass.Text = ""
        Me.otxt_SoushinPass.Text = ""
        Me.ocbo_Center.SelectedIndex = -1
        Me.olbl_GinCenter.Text = ""
        Me.ocbo_TouCenter.Items.Clear()
        Me.olbl_Call.Text = ""
        Me.ocbo_Center.Focus()
        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
End Class
