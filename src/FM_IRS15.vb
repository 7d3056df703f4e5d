' Lets the user pick an output file in a save dialog and writes the current transfer data to it,
' either as a CSV built here or through pffs_ChangeDBtoZEN. fm_IRS15_Start must run first: it
' creates the dialog and sets its filters from vgs_SousinNO, and a negative value selects the CSV
' path throughout. The dialog routine stores the chosen path in target and calls pnss_GaibuHozon.
' That method checks the extension against the chosen filter, reopens the dialog on a mismatch,
' and then runs the export. RirekiInfo is shared: pnss_GaibuHozon sets user, program and
' operation, pnfs_CreateCSV adds count and account details, and the result code is set just before
' the history entry is written.
Option Strict Off
Option Explicit On
Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.TraceLog
Friend Class fm_irs15

    ''' <summary>
    ''' Path picked in the dialog, set just before pnss_GaibuHozon runs; that method reads it both
    ''' for the extension check and as the output file.
    ''' </summary>
    Dim target As String 'フルパス名保持
    ''' <summary>
    ''' Created in fm_IRS15_Start and reused for every retry, so FilterIndex and FileName from the
    ''' last showing are what pnss_GaibuHozon reads.
    ''' </summary>
    Private ocdl_01Save As SaveFileDialog

    ''' <summary>
    ''' Filled in stages across methods and handed to RirekiLog.pfss_RirekiJoho once per export; it
    ''' is never reset, so values from an earlier export stay unless overwritten.
    ''' </summary>
    Dim RirekiInfo As PCBank.FBWCommon.RirekiLog.strRirekiInfo 'ログのための変数

    Public Sub fm_IRS15_Start()
        DebugLog(vgs_UserID, "開始")

        ocdl_01Save = New SaveFileDialog
        ocdl_01Save.Title = "ファイル指定"
        ' A negative vgs_SousinNO means CSV output with two filters, so FilterIndex can only be 1
        ' or 2; otherwise index 2 is TXT and 3 is DAT, matching the extension table in
        ' pnss_GaibuHozon.
        If vgs_SousinNO < 0 Then
            ocdl_01Save.Filter = "すべてのファイル(*.*)|*.*|" & "CSV形式(*.csv)|*.CSV"
        Else
            ocdl_01Save.Filter = "すべてのファイル (*.*)|*.*|TEXT形式(*.txt)|*.TXT|DAT形式(*.dat)|*.DAT"
        End If
        ocdl_01Save.InitialDirectory = vgs_Path
        ocdl_01Save.AutoUpgradeEnabled = False '追加
        ocdl_01Save_ShowDialog()
        DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Called from fm_IRS15_Start and again from pnss_GaibuHozon after a wrong extension.
    ''' </summary>
    Private Sub ocdl_01Save_ShowDialog()
        DebugLog(vgs_UserID, "開始")

        ' Any result other than OK blanks FileName, so the check below skips the export instead of
        ' reusing a name from an earlier showing.
        If ocdl_01Save.ShowDialog() <> DialogResult.OK Then
            ocdl_01Save.FileName = ""
        End If
        ' The export runs only when Err.Number is 0; any other value ends the routine without
        ' exporting.
        Select Case Err.Number
            Case 0
                If ocdl_01Save.FileName <> "" Then     'オープンするファイル名が選択されていれば
                    target = ocdl_01Save.FileName
                    pnss_GaibuHozon()                  '選択ファイルをオープン
                End If
            Case Else
        End Select
        DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Reads target and the dialog's FilterIndex, so it only runs after the dialog routine has set
    ''' them.
    ''' </summary>
    Private Sub pnss_GaibuHozon()
        DebugLog(vgs_UserID, "開始")


        Dim tmpRecDBZEN As InfoDBZEN
        Dim result As Integer


        Dim sgs_kakuchoshi As String = ""

        Dim sgs_Filename As String
        Dim MSG As String

        sgs_Filename = target


        'ログデータを設定
        With RirekiInfo
            .UseDateTime = Now
            .UserID = vgs_UserID
            .ProgramID = "FM_IRM01"
            .OperateID = "960"

        End With


        ' FilterIndex is 1-based; index 1 (all files) leaves sgs_kakuchoshi empty and the
        ' extension check below is skipped, so any name is accepted.
        Select Case ocdl_01Save.FilterIndex
            Case 2 'ASCII（CS,CSV,ファイル）

                If vgs_SousinNO < 0 Then
                    ' A:CSV
                    sgs_kakuchoshi = "CSV"
                Else
                    ' A:CSV以外
                    sgs_kakuchoshi = "TXT"
                End If
            Case 3 'Basik/ZENGIN（DAT,ファイル）
                sgs_kakuchoshi = "DAT"
        End Select

        If ocdl_01Save.FilterIndex > 1 Then
            ' Example: the DAT filter is chosen and out.txt is typed, giving TXT instead of DAT,
            ' so message 7245 is shown and the same dialog reopens. The nested call does any
            ' export, and this call exits so it does not export a second time. The extension is
            ' upper-cased first, so out.dat and OUT.DAT both pass.
            If UCase(pnss_getExtensionWord(target)) <> sgs_kakuchoshi Then
                pfss_ErrMsg(7245)
                ocdl_01Save_ShowDialog()
                DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        ' CSV output is written here directly; the other formats are handed to pffs_ChangeDBtoZEN,
        ' together with RirekiInfo.
        If vgs_SousinNO < 0 Then
            result = pnfs_CreateCSV(sgs_Filename)

        Else


            'パラメータを作成
            '1データ(1レコード)をＤＢ関連情報として定義
            With tmpRecDBZEN
                .DBName = vgs_DBName

                .Syubetu = 21                                '種別の一覧は関数：gf_ChangeDBtoZEN参照。
                .fileName = sgs_Filename                                 '作成する外部ファイル名
                .RecSize = 120                                    'CSVの１レコードサイズ
                .flgCRLF = 1                                    'CRLFの使用／不使用フラグ
                .flgEOF = 0                                    'EOFの使用／不使用フラグ
                .DBfno = vgs_SousinNO                                   'データが存在するファイル番号centum編集
            End With


            'パラメータ２，３を作成
            Dim nowCount, maxCount As Integer

            result = pffs_ChangeDBtoZEN(tmpRecDBZEN, nowCount, maxCount, MSG, RirekiInfo)
        End If
        ' Any nonzero result counts as failure and gives ResultID 9 and message 1007; zero gives
        ' ResultID 0 and message 6033. An exception from pnfs_CreateCSV leaves this method before
        ' either branch, so no history entry is written then.
        If result <> 0 Then
            RirekiInfo.ResultID = "9"
            RirekiLog.pfss_RirekiJoho(RirekiInfo)
            MessageService.DispMsg(1007, New String() {""})
        Else
            RirekiInfo.ResultID = "0"
            RirekiLog.pfss_RirekiJoho(RirekiInfo)
            MessageService.DispMsg(6033, New String() {""})
        End If

        DebugLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Returns the text after the last dot found anywhere in the whole path, or an empty string
    ''' when there is no dot. Example: C:\out\data.csv has its last dot at position 12 of 15, so Mid
    ''' returns csv.
    ''' </summary>
    Private Function pnss_getExtensionWord(ByRef fileName As String) As String
        DebugLog(vgs_UserID, "開始")

        Dim rtnWord As String
        Dim position As Integer

        rtnWord = ""
        position = InStrRev(fileName, ".") '最も右にある文字列"."の位置を返す
        If 0 < position And position < AnsiUtils.AnsiLenB(fileName) Then
            rtnWord = Mid(fileName, position + 1)
        End If
        pnss_getExtensionWord = rtnWord

        DebugLog(vgs_UserID, "終了")


    End Function


    ''' <summary>
    ''' Writes one comma-separated line per detail row of header vgs_FileNO, joining the header's
    ''' fields with that row's fields. Returns 0 after the file is closed. On an exception the file
    ''' is closed and the exception is rethrown, so the caller gets no return value in that case.
    ''' </summary>
    Private Function pnfs_CreateCSV(ByRef vms_Filename As String) As Integer
        DebugLog(vgs_UserID, "開始")


        pnfs_CreateCSV = 1


        ' ファイルに書き込むための１行データ
        Dim StrLine As String

        Dim vgs_IRS05Sql As String

        Dim RsC As FTRLibrary.PCBank.FBWCommon.DB.Recordset

        Dim vgi_fileNo As Integer   'ファイル番号
        vgi_fileNo = FreeFile()
        ' OpenMode.Output creates the file or empties an existing one, so the target is truncated
        ' even if a query below fails.
        FileOpen(vgi_fileNo, vms_Filename, OpenMode.Output)
        Try

        ' 編集したレコードセットをオープン
        Dim vgs_IRW49SQL As String
        Dim rs As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        vgs_IRW49SQL = "select * from 総振らくらくヘッダ where HEAD_ID = " & vgs_FileNO
        rs = vgo_IRDB.Execute(vgs_IRW49SQL)
        Dim sfname As String
        Dim accoutkubun As String
        ' Label used only for the history entry; codes other than 1, 2, 4 and 9 leave accoutkubun
        ' unset, which adds nothing between the two commas of OtherInfo.
        If rs.Fields("預金種目").Value = 1 Then
            accoutkubun = "普通"
        ElseIf rs.Fields("預金種目").Value = 2 Then
            accoutkubun = "当座"
        ElseIf rs.Fields("預金種目").Value = 4 Then
            accoutkubun = "貯蓄"
        ElseIf rs.Fields("預金種目").Value = 9 Then
            accoutkubun = "その他"
        End If

        ' These history fields are set here, before pnss_GaibuHozon writes the entry.
        RirekiInfo.TotalCount = rs.Fields("合計件数").Value
        RirekiInfo.OtherInfo = rs.Fields("当方センター確認コード").Value & "," & accoutkubun & "," & rs.Fields("口座番号").Value

        ' The header's ソート順Ｄ picks the ORDER BY columns, and every choice ends with DATA_ID so
        ' rows with equal keys keep a fixed order. Example: 4 sorts by 受取人名ソートカナ, then DATA_ID.
        Select Case rs.Fields("ソート順Ｄ").Value
            Case 0
                '受付順
                sfname = " 総振らくらくデータ.DATA_ID"

            Case 1
                sfname = " 総振らくらくデータ.被仕向銀行コード"
                sfname = sfname & " ,総振らくらくデータ.被仕向支店コード"
                sfname = sfname & " ,総振らくらくデータ.受取人名ソートカナ"
                sfname = sfname & " ,総振らくらくデータ.DATA_ID"

            Case 2
                sfname = " 総振らくらくデータ.被仕向銀行コード"
                sfname = sfname & " ,総振らくらくデータ.被仕向支店コード"
                sfname = sfname & " ,総振らくらくデータ.受取人番号１"
                sfname = sfname & " ,総振らくらくデータ.DATA_ID"

            Case 3
                sfname = " 総振らくらくデータ.被仕向銀行コード"
                sfname = sfname & " ,総振らくらくデータ.被仕向支店コード"
                sfname = sfname & " ,総振らくらくデータ.受取人番号２"
                sfname = sfname & " ,総振らくらくデータ.DATA_ID"

            Case 4
                sfname = " 総振らくらくデータ.受取人名ソートカナ"
                sfname = sfname & " ,総振らくらくデータ.DATA_ID"

            Case 5
                sfname = " 総振らくらくデータ.受取人番号１"
                sfname = sfname & " ,総振らくらくデータ.DATA_ID"

            Case 6
                sfname = " 総振らくらくデータ.受取人番号２"
                sfname = sfname & " ,総振らくらくデータ.DATA_ID"

            Case 7  '訂正方法「空白」以外　送信状態「送信済」または「返信中」の場合（振込不能_直接）
                sfname = " 総振らくらくデータ.訂正方法"
                sfname = sfname & " ,総振らくらくデータ.送信状態"
                sfname = sfname & " ,総振らくらくデータ.DATA_ID"

            Case 8  '訂正方法「空白」以外　送信状態「送信済」または「返信中」を除く（振込不能_取消再作成）
                sfname = " 総振らくらくデータ.当初会社コード"
                sfname = sfname & " ,総振らくらくデータ.DATA_ID"
        End Select


        ' The INNER JOIN keeps only rows whose 振込不能事由 has a CS振込不能事由 entry; the LEFT JOINs keep
        ' rows even when no send-state or account-type text exists.
        vgs_IRS05Sql = "SELECT 総振らくらくデータ.振込不能事由, 総振らくらくデータ.訂正方法表示文言 AS 訂正, 総振らくらくデータ.訂正方法, "
        vgs_IRS05Sql = vgs_IRS05Sql & "総振らくらくデータ.送信状態, CS送信状態.内容, "
        vgs_IRS05Sql = vgs_IRS05Sql & "総振らくらくデータ.DATA_ID, "
        vgs_IRS05Sql = vgs_IRS05Sql & "総振らくらくデータ.受取人名ソートカナ, "
        ' Dates become month/day without zero padding, e.g. 5 March gives 3/5; below, a null 振込日
        ' gives an empty string instead.
        vgs_IRS05Sql = vgs_IRS05Sql & "format(総振らくらくデータ.[入金日],""m"") & ""/"" & format(総振らくらくデータ.[入金日],""d"") as 入金, "
        vgs_IRS05Sql = vgs_IRS05Sql & "format(総振らくらくデータ.[当初振込日],""m"") & ""/"" & format(総振らくらくデータ.[当初振込日],""d"") as 当初, "
        vgs_IRS05Sql = vgs_IRS05Sql & "iif(isnull(総振らくらくデータ.[振込日]),"""",Format(総振らくらくデータ.[振込日],""m"") & ""/"" & Format(総振らくらくデータ.[振込日],""d"")) as 振込, "
        vgs_IRS05Sql = vgs_IRS05Sql & "総振らくらくデータ.当初受取人名カナ, 総振らくらくデータ.当初会社コード, "
        vgs_IRS05Sql = vgs_IRS05Sql & "総振らくらくデータ.当初被仕向銀行コード, 総振らくらくデータ.当初被仕向銀行名カナ, "
        vgs_IRS05Sql = vgs_IRS05Sql & "総振らくらくデータ.当初被仕向支店コード, 総振らくらくデータ.当初被仕向支店名カナ, "
        vgs_IRS05Sql = vgs_IRS05Sql & "総振らくらくデータ.当初預金種目, 総振らくらくデータ.当初口座番号, "
        vgs_IRS05Sql = vgs_IRS05Sql & "総振らくらくデータ.被仕向銀行コード, 総振らくらくデータ.被仕向銀行名カナ, "
        vgs_IRS05Sql = vgs_IRS05Sql & "総振らくらくデータ.被仕向支店コード, 総振らくらくデータ.被仕向支店名カナ, "
        vgs_IRS05Sql = vgs_IRS05Sql & "総振らくらくデータ.口座番号, 総振らくらくデータ.受取人名カナ, 総振らくらくデータ.預金種目, "
        vgs_IRS05Sql = vgs_IRS05Sql & "総振らくらくデータ.振込金額, 総振らくらくデータ.受取人番号１, 総振らくらくデータ.受取人番号２, "
        vgs_IRS05Sql = vgs_IRS05Sql & "CS振込不能事由.内容 AS 振込不能, CSらくらく科目（振込先）.内容 AS 科目 "
        vgs_IRS05Sql = vgs_IRS05Sql & "FROM (((総振らくらくデータ INNER JOIN CS振込不能事由 ON 総振らくらくデータ.振込不能事由 = CS振込不能事由.コード) "
        vgs_IRS05Sql = vgs_IRS05Sql & "LEFT JOIN CS送信状態 ON 総振らくらくデータ.送信状態 = CS送信状態.コード) "
        vgs_IRS05Sql = vgs_IRS05Sql & "LEFT JOIN CSらくらく科目（振込先） ON 総振らくらくデータ.預金種目 = CSらくらく科目（振込先）.コード) "
        ' Rows whose 取消区分 is 9 are left out.
        vgs_IRS05Sql = vgs_IRS05Sql & "WHERE HEAD_ID = " & vgs_FileNO & "and 総振らくらくデータ.取消区分 <> 9"

        vgs_IRS05Sql = vgs_IRS05Sql & " order by " & sfname

        RsC = vgo_IRDB.Execute(vgs_IRS05Sql)

        ' Header fields come from rs, which is never advanced, so every line repeats the same
        ' header values before that row's own fields.
        Do Until RsC.EOF          '総振りSTMにデータが無くなるまで続ける（ここから）
            '↓以下全てをワークファイルに書き込む 06.6.22
            StrLine = "21,"                                                                                             'ｶﾝﾏ区切では”が付かない      '02.3.14 CHANGE
            '21はＶＧSDATS共通の識別子(CSVとZENGINフォーマットでは必要）
            'CSVFILEに作成日とデータの作成スタンプはとらない

            StrLine = StrLine & rs.Fields("仕向銀行コード").Value & ","
            ' A null kana name still adds a comma, which keeps the column count; non-null names
            ' are trimmed.
            If IsDBNull(rs.Fields("仕向銀行名カナ").Value) Then                                                                                      '''((変更から)04/16)          '02.3.14 CHANGE
                StrLine = StrLine & ","                       '''ZENGIN出力では固定スペースでもCSV出力ではスペース区切
            Else
                StrLine = StrLine & Trim$(rs.Fields("仕向銀行名カナ").Value) & ","            '<>消し 02.11.22
            End If

            StrLine = StrLine & rs.Fields("仕向支店コード").Value & ","
            If IsDBNull(rs.Fields("仕向支店名カナ").Value) Then
                StrLine = StrLine & ","
            Else
                StrLine = StrLine & Trim$(rs.Fields("仕向支店名カナ").Value) & ","
            End If

            StrLine = StrLine & rs.Fields("預金種目").Value & ","
            ' Only codes 1, 2, 4 and 9 get a label here, with 9 labelled 別段. Any other code adds no
            ' field, so the later columns of that line move one place left.
            Select Case rs.Fields("預金種目").Value
                Case 1
                    StrLine = StrLine & "普通,"
                Case 2
                    StrLine = StrLine & "当座,"
                Case 4
                    StrLine = StrLine & "貯蓄,"
                Case 9
                    StrLine = StrLine & "別段,"
            End Select
            StrLine = StrLine & rs.Fields("口座番号").Value & ","
            If IsDBNull(rs.Fields("依頼人名カナ").Value) Then
                StrLine = StrLine & ","
            Else
                StrLine = StrLine & Trim$(rs.Fields("依頼人名カナ").Value) & ","
            End If

            StrLine = StrLine & rs.Fields("依頼人コード").Value & ","

            StrLine = StrLine & rs.Fields("当方センター確認コード").Value & ","

            StrLine = StrLine & RsC.Fields("振込不能事由").Value & ","
            StrLine = StrLine & RsC.Fields("振込不能").Value & ","
            StrLine = StrLine & RsC.Fields("送信状態").Value & ","
            StrLine = StrLine & RsC.Fields("内容").Value & ","
            StrLine = StrLine & RsC.Fields("訂正方法").Value & ","
            StrLine = StrLine & RsC.Fields("訂正").Value & ","
            StrLine = StrLine & RsC.Fields("入金").Value & ","
            StrLine = StrLine & RsC.Fields("当初").Value & ","
            StrLine = StrLine & RsC.Fields("当初会社コード").Value & ","
            StrLine = StrLine & RsC.Fields("振込").Value & ","
            StrLine = StrLine & RsC.Fields("振込金額").Value & ","
            StrLine = StrLine & RsC.Fields("受取人番号1").Value & ","
            StrLine = StrLine & RsC.Fields("受取人番号2").Value & ","

            StrLine = StrLine & RsC.Fields("被仕向銀行コード").Value & ","
            '被仕向銀行名カナ
            If IsDBNull(RsC.Fields("被仕向銀行名カナ").Value) Then
                StrLine = StrLine & ","
            Else
                StrLine = StrLine & Trim$(RsC.Fields("被仕向銀行名カナ").Value) & ","
            End If
            '被仕向支店コード
            StrLine = StrLine & RsC.Fields("被仕向支店コード").Value & ","
            '被仕向支店名カナ
            If IsDBNull(RsC.Fields("被仕向支店名カナ").Value) Then
                StrLine = StrLine & ","
            Else
                StrLine = StrLine & Trim$(RsC.Fields("被仕向支店名カナ").Value) & ","
            End If

            '受取人名カナ
            If IsDBNull(RsC.Fields("受取人名カナ").Value) Then
                StrLine = StrLine & ","
            Else
                StrLine = StrLine & Trim$(RsC.Fields("受取人名カナ").Value) & ","
            End If

            '預金種目
            StrLine = StrLine & RsC.Fields("預金種目").Value & ","
            '科目
            StrLine = StrLine & RsC.Fields("科目").Value & ","
            '口座番号
            StrLine = StrLine & RsC.Fields("口座番号").Value & ","

            '当初被仕向銀行コード
            StrLine = StrLine & RsC.Fields("当初被仕向銀行コード").Value & ","
            '当初被仕向銀行名カナ
            If IsDBNull(RsC.Fields("当初被仕向銀行名カナ").Value) Then
                StrLine = StrLine & ","
            Else
                StrLine = StrLine & Trim$(RsC.Fields("当初被仕向銀行名カナ").Value) & ","
            End If

            '当初被仕向支店コード
            StrLine = StrLine & RsC.Fields("当初被仕向支店コード").Value & ","
            '当初被仕向支店名カナ
            If IsDBNull(RsC.Fields("当初被仕向支店名カナ").Value) Then
                StrLine = StrLine & ","
            Else
                StrLine = StrLine & Trim$(RsC.Fields("当初被仕向支店名カナ").Value) & ","
            End If
            '当初受取人名カナ
            If IsDBNull(RsC.Fields("当初受取人名カナ").Value) Then
                StrLine = StrLine & ","
            Else
                StrLine = StrLine & Trim$(RsC.Fields("当初受取人名カナ").Value) & ","
            End If
            '当初預金種目
            StrLine = StrLine & RsC.Fields("当初預金種目").Value & ","

            ' Same label rule as the header type above, except that code 9 reads その他; unlisted
            ' codes add no field and shift the last column left.
            Select Case RsC.Fields("当初預金種目").Value
                Case 1
                    StrLine = StrLine & "普通,"
                Case 2
                    StrLine = StrLine & "当座,"
                Case 4
                    StrLine = StrLine & "貯蓄,"
                Case 9
                    StrLine = StrLine & "その他,"
            End Select
            '当初口座番号
            StrLine = StrLine & RsC.Fields("当初口座番号").Value & ","

            ' PrintLine adds the line break, and each line keeps its trailing comma.
            PrintLine(vgi_fileNo, StrLine)
            RsC.MoveNext()        '次のやつを
        Loop

        ' FileClose with no argument closes every file opened with FileOpen, not only this one.
        FileClose()
        pnfs_CreateCSV = 0
        Catch
            FileClose(vgi_fileNo)
            Throw
        End Try

        DebugLog(vgs_UserID, "終了")

    End Function

    '絶対削除を処理する関数 
    Public Sub pnss_absoluteKill(ByRef fileName As String)
        DebugLog(vgs_UserID, "開始")


        ' Read-only and hidden are cleared first because Kill fails on a read-only file; all other
        ' attribute bits are kept as they were.
        SetAttr(fileName, GetAttr(fileName) And Not (FileAttribute.ReadOnly) And Not (FileAttribute.Hidden))
        Kill(fileName)

        DebugLog(vgs_UserID, "終了")
    End Sub
End Class
