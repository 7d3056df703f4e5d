Imports Fbw_IRKRK
Imports PCBank.FBWCommon

' Host communication: each job from the program's start (no /D), through its screens and FileSend, with
' zengin.exe's stand-in really run from SYSTEMS\ and the host folder SYSTEMS\HOST holding the answer files in
' the Zengin layouts the screens parse (named by the control file name of ファイル制御ファイル名TBL).
<TestFixture>
Public Class CommTests
    ''' <summary>
    ''' The bank-side and own-side center codes; SetUp stores this pair in 口座名義TBL, and the tests
    ''' expect it back on the received header and at positions 2-15 and 16-29 of F020.
    ''' </summary>
    Private Const cs_Bank As String = "00000000000001"      ' センター１ (通信情報TBL)
    Private Const cs_Toho As String = "00000000012345"

    ''' <summary>
    ''' Each test starts on fresh databases and a freshly started program, so rows and messages from
    ''' one test never reach the next.
    ''' </summary>
    <SetUp>
    Public Sub NewCenter()
        NewDatabases()
        ' This is the only 口座名義TBL row at the start of each test, and it carries the two center
        ' codes the screens later pick at index 0.
        Sql("MSWIN", "INSERT INTO 口座名義TBL (銀行センター確認コード, 当方センター確認コード) VALUES (@p0, @p1)", cs_Bank, cs_Toho)
        StartProgram()
        ' Every prompt is answered Yes, so no test stops on a dialog. Shown is then cleared so
        ' that only messages raised by the test's own steps are asserted.
        MessageService.TestAnswer = Function(n) MsgBoxResult.Yes
        MessageService.Shown.Clear()
    End Sub

    <TearDown>
    Public Sub TearDown()
        ' Closes the screens a test left open, because several tests use default form instances
        ' that would otherwise carry over.
        CloseScreens()
    End Sub

    ''' <summary>A fixed-width field: text left-aligned and cut, a number zero-filled.</summary>
    Private Shared Function F(ByVal v As Object, ByVal n As Integer) As String
        ' Text is padded with spaces and cut to n characters: F("SMBC", 15) gives SMBC and 11
        ' spaces. Half-width kana take one Shift_JIS byte each, so characters and bytes agree for
        ' these fields.
        If TypeOf v Is String Then Return Left(CStr(v) & Space(n), n)
        ' Any other value is formatted with a mask of n zeros: F(15000, 10) gives 0000015000. A
        ' value with more than n digits keeps all its digits and is not cut.
        Return Format(v, New String("0"c, n))
    End Function

    ''' <summary>The host's answer file for control file name ctl, records of width characters, in Shift_JIS.</summary>
    Private Shared Sub HostAnswer(ByVal ctl As String, ByVal width As Integer, ByVal ParamArray recs() As String)
        For Each r As String In recs
            ' Every record must be exactly width characters, which catches a miscounted layout
            ' before the program reads it. The record itself is the failure message.
            Assert.AreEqual(width, r.Length, r)
        Next
        Directory.CreateDirectory(Path.Combine(Folder, "SYSTEMS", "HOST"))
        ' Records are joined by CRLF with a closing CRLF and written as Shift_JIS under the
        ' control file name in SYSTEMS\HOST.
        File.WriteAllText(Path.Combine(Folder, "SYSTEMS", "HOST", ctl), String.Join(vbCrLf, recs) & vbCrLf, ShiftJis)
    End Sub

    ''' <summary>The files the host keeps from send services.</summary>
    Private Shared Function HostSent() As String()
        Dim dir As String = Path.Combine(Folder, "SYSTEMS", "HOST", "SENT")
        ' A missing SENT folder means nothing was sent, so an empty array is returned instead of
        ' letting GetFiles throw.
        If Not Directory.Exists(dir) Then Return {}
        Return Directory.GetFiles(dir)
    End Function

    Private Shared Function History() As String
        ' The history trace; tests look for the screen name, a code and a result joined by tabs.
        Return File.ReadAllText(Path.Combine(Folder, "TraceLog", "RirekiJoho.txt"))
    End Function

    Private Shared Function CommLog() As String()
        ' Each row becomes "service result" through SQL string concatenation. Ordering by ID means
        ' both the services called and their order are checked.
        Return Sql("MSWIN", "SELECT サービス名 || ' ' || 通信結果 FROM 通信履歴TBL ORDER BY ID").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray()
    End Function

    Private Shared Function Cells(ByVal r As DataGridViewRow, ByVal ParamArray names() As String) As String()
        ' FormattedValue is read so the assertions see the grid's display form, such as 25,000円
        ' and 2件.
        Return names.Select(Function(n) CStr(r.Cells(n).FormattedValue)).ToArray()
    End Function

    ' --- 新規受信 (service 217)

    Private Shared Sub Answer217(Optional ByVal trailerBalance As Long = 82000)
        ' Five 200-character records: a header for a 預金種目 9 account; a 21 record of 15000 on 03/15
        ' with balance 85000; a 22 record of 3000 on 03/16 with balance 82000; a trailer with 1
        ' item of 15000, 1 item of 3000, the closing balance and 3 records; and the end record.
        ' For example, the header is 1+2+1+10+40+4+4+15+3+15+1+7+97 = 200.
        HostAnswer("000002170110", 200,
            "1" & "21" & "0" & "1234567890" & F("ｴｰﾋﾞｰｼｰ ｼｮｳｼﾞ", 40) & "0315" & "0009" & F("SMBC", 15) & "100" & F("HONTEN", 15) & "9" & "1234567" & Space(97),
            "21" & "1234567890" & "20240315" & "0001" & F("MIZUHO", 15) & "200" & F("SHITEN", 15) & "0314" & "1" & "7654321" & F("ﾀﾅｶ ﾀﾛｳ", 30) & F(15000, 10) & "0" & Space(20) & "7" & "0" & "01" & "1" & F(85000, 14) & "0" & Space(50),
            "22" & "20240316" & F(3000, 12) & "1" & F(82000, 14) & "0" & Space(111) & "1" & Space(50),
            "8" & F(1, 6) & F(15000, 12) & F(0, 6) & F(0, 12) & F(1, 6) & F(3000, 12) & "1" & F(trailerBalance, 14) & F(3, 7) & Space(123),
            "9" & Space(199))
    End Sub

    Private Shared Sub Receive(ByVal pin As String)
        ' A new instance is made on each call, and Finally disposes it even when a step throws, so
        ' no form outlives the test.
        Dim frm As New FM_IRS02
        Try
            frm.Show()
            ' The first entries of both center lists are taken and the PIN is typed before tool
            ' button 0 starts the receive.
            frm.ocbo_Center.SelectedIndex = 0
            frm.ocbo_TouCenter.SelectedIndex = 0
            frm.otxt_TsuushinPass.Text = pin
            frm.ocsc_ToolButton_0.PerformClick()
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Test>
    Public Sub ReceiveNewUnpayableDetails()
        Answer217()
        Receive("123456")

        ' Message 6036 must be among those shown; other messages may appear beside it.
        CollectionAssert.Contains(MessageService.Shown, 6036)
        ' Single() fails unless exactly one header was written. Its 合計件数 1 and 保留件数 1 match the
        ' single 21 record.
        Dim hd As DataRow = Sql("らくらく", "SELECT * FROM 総振らくらくヘッダ").Rows.Cast(Of DataRow).Single()
        Assert.AreEqual({cs_Toho, cs_Bank, "100", "9", "1234567", "1", "1"}, {hd("当方センター確認コード"), hd("銀行センター確認コード"), hd("仕向支店コード"), CStr(hd("預金種目")), hd("口座番号"), CStr(hd("合計件数")), CStr(hd("保留件数"))})
        Dim dt As DataRow = Sql("らくらく", "SELECT * FROM 総振らくらくデータ").Rows.Cast(Of DataRow).Single()
        ' The one detail is stored as 保留 with the payee name, account and amount of the 21 record.
        Assert.AreEqual({"保留", "ﾀﾅｶ ﾀﾛｳ", "7654321", "15000"}, {dt("訂正方法表示文言"), dt("受取人名カナ"), dt("口座番号"), CStr(CDec(dt("振込金額")))})
        ' 別段 account (預金種目 9): the deposit and the withdrawal go to the reconciliation tables
        Assert.AreEqual("15000", CStr(CDec(Sql("らくらく", "SELECT ＰＣ残高 FROM 総振残高照合 WHERE 金額種類コード = 1 AND 日付 LIKE '2024-03-15%'").Rows(0)(0))))
        ' The bank balance on 03/16 is 82000, the balance after the 3000 withdrawal.
        Assert.AreEqual("82000", CStr(CDec(Sql("らくらく", "SELECT 銀行残高 FROM 総振残高照合 WHERE 金額種類コード = 3 AND 日付 LIKE '2024-03-16%'").Rows(0)(0))))
        ' Rows with シーケンス番号 99 are left out, so exactly one other row with the 3000 withdrawal is
        ' required.
        Assert.AreEqual(1, Sql("らくらく", "SELECT * FROM 総振出金照合 WHERE 銀行出金金額 = 3000 AND シーケンス番号 <> 99").Rows.Count)
        Assert.AreEqual({"217 通信正常"}, CommLog())
        ' The history entry for FM_IRS02 has code 110 and result 0; the failing receive below ends
        ' with 9 instead.
        StringAssert.Contains("FM_IRS02" & vbTab & "110" & vbTab & "0", History())
    End Sub

    <Test>
    Public Sub ReceiveKeepsTheTrailerBalanceOfABetsudanAccountOnItsLastDay()
        ' The trailer balance of 80000 differs from the 82000 in the 22 record, so the stored
        ' value shows which of the two the program keeps for the last day.
        Answer217(80000)
        Receive("123456")

        Assert.AreEqual("80000", CStr(CDec(Sql("らくらく", "SELECT 銀行残高 FROM 総振残高照合 WHERE 金額種類コード = 3 AND 日付 LIKE '2024-03-16%'").Rows(0)(0))))
    End Sub

    <Test>
    Public Sub PinOfWrongLengthIsRefusedBeforeTheHostIsCalled()
        Answer217()
        ' Five digits, where the other tests give six.
        Receive("12345")

        Assert.AreEqual({7117}, MessageService.Shown.ToArray())
        ' No F020 means the control file for the transfer program was never written. The empty
        ' header table and empty log show that no receive took place.
        Assert.IsFalse(File.Exists(Path.Combine(Folder, "SYSTEMS", "F020")))
        Assert.AreEqual(0, Sql("らくらく", "SELECT * FROM 総振らくらくヘッダ").Rows.Count)
        Assert.AreEqual(0, CommLog().Length)
    End Sub

    <Test>
    Public Sub HostStatusOtherThanZeroShowsItsMessageAndWritesNothing()
        Answer217()
        ' The CSステータス row pairs the two codes written to STATUS with message 1070. Together they
        ' lead the program to show 1070.
        Sql("MSWIN", "INSERT INTO CSステータス VALUES ('0010', '0002', '1070')")
        File.WriteAllText(Path.Combine(Folder, "SYSTEMS", "HOST", "STATUS"), "00100002")
        Receive("123456")

        ' Message 0 comes first, then 1070. After that nothing is stored, no FRECEIVE is left, the
        ' log records 1070 and the history result is 9.
        Assert.AreEqual({0, 1070}, MessageService.Shown.ToArray())
        Assert.AreEqual(0, Sql("らくらく", "SELECT * FROM 総振らくらくヘッダ").Rows.Count)
        Assert.IsFalse(File.Exists(Path.Combine(Folder, "SYSTEMS", "FRECEIVE")))
        Assert.AreEqual({"217 通信異常(1070)"}, CommLog())
        StringAssert.Contains("FM_IRS02" & vbTab & "110" & vbTab & "9", History())
    End Sub

    <Test>
    Public Sub ControlFileHasTheFieldsAtThePositionsTheTransferProgramReads()
        ' pffs_MakeF020 is called directly, without a screen, to check the positions it writes for
        ' service 214.
        Dim send As New FileSend.Send_Global
        send.ServiceNum = 214
        send.CenterCode1 = cs_Bank.ToCharArray()
        send.CenterCode2 = cs_Toho.ToCharArray()
        send.PassWord1 = "123456"
        send.PassWord2 = "123456"
        send.ItakuCode = "1234567890".ToCharArray()
        send.date1 = "0325".ToCharArray()
        send.date2 = "0321".ToCharArray()
        Dim comm As New cdz_Common.COMM_JOHO
        ' -1 is VB's True as an integer, the success value here.
        Assert.AreEqual(-1, FileSend.pffs_MakeF020(send, comm))

        Dim rec As String = File.ReadAllText(Path.Combine(Folder, "SYSTEMS", "F020"))
        ' 通信タイプ 1 (receive), the centers, the PIN, the control file name (cycle 01 from the table),
        ' the record length 200, 補助情報 with the company code and dates, the receive file
        Assert.AreEqual({"1", cs_Bank, cs_Toho, "123456", "000002140110", "123456", "0200", "0000010112345678900325032100000000", ".\SYSTEMS\FRECEIVE", ""},
                        {Mid(rec, 1, 1), Mid(rec, 2, 14), Mid(rec, 16, 14), Mid(rec, 42, 6), Mid(rec, 84, 12), Mid(rec, 96, 6), Mid(rec, 102, 4), Mid(rec, 106, 34), Trim(Mid(rec, 168, 40)), Trim(Mid(rec, 208, 40))})
    End Sub

    ' --- 確認 (FM_IRM04), 送信 (FM_IRM05, service 211)

    <Test>
    Public Sub ConfirmAndSendCorrections()
        ' Header 1 ties the send header and both details to the test's centers.
        Sql("らくらく", "INSERT INTO 総振らくらくヘッダ (HEAD_ID, 当方センター確認コード, 銀行センター確認コード, ソート順Ｄ) VALUES (1, @p0, @p1, 0)", cs_Toho, cs_Bank)
        ' The send header starts at 送信状態 1, before confirmation. Its totals, 2 items and 25000,
        ' match the two details of 15000 and 10000.
        Sql("らくらく", "INSERT INTO 総振らくらく送信ヘッダ (送信HEAD_ID, HEAD_ID, 銀行センター確認コード, 当方センター確認コード, 送信状態, 依頼人コード, 依頼人名カナ, 仕向銀行コード, 仕向銀行名カナ, 仕向支店コード, 仕向支店名カナ, 口座番号, 預金種目, 取組日, 作成日, 送信件数, 合計金額) " &
            "VALUES (1, 1, @p0, @p1, 1, '1234567890', 'ABC SHOJI', '0009', 'SMBC', '100', 'HONTEN', '1234567', 1, @p2, @p2, 2, 25000)", cs_Bank, cs_Toho, New Date(2024, 3, 21))
        Dim ins As String = "INSERT INTO 総振らくらくデータ (HEAD_ID, 訂正方法, 被仕向銀行コード, 被仕向銀行名カナ, 被仕向支店コード, 被仕向支店名カナ, 預金種目, 口座番号, 受取人名カナ, 振込金額, 受取人番号１, 受取人番号２, 送信HEAD_ID, 送信状態) " &
            "VALUES (1, 1, '0001', 'MIZUHO', @p0, 'SHITEN', 1, @p1, @p2, @p3, '', '', 1, 1)"
        ' Both details share bank 0001; they differ in branch, account, name and amount.
        Sql("らくらく", ins, "200", "7654321", "ｽｽﾞｷ ｲﾁﾛｳ", 15000)
        Sql("らくらく", ins, "300", "1111111", "SATO HANAKO", 10000)
        ' vgs_FileNO selects header 1 for the screens opened next.
        cdz_IRM.vgs_FileNO = 1

        Dim m4 As New FM_IRM04
        m4.Show()
        ' DoEvents lets the form finish loading and fill its grid before a row is picked.
        Application.DoEvents()
        Pick(m4.odbg_Kakunin, 0)
        ' the row entry sets vgs_SousinNO only while FM_IRM04 is the active window, which needs a window manager
        cdz_IRM.vgs_SousinNO = 1
        ' OK confirms the picked file, and its 送信状態 moves from 1 to 2.
        m4.ossc_OK.PerformClick()
        m4.Dispose()
        Assert.AreEqual(2, CInt(Sql("らくらく", "SELECT 送信状態 FROM 総振らくらく送信ヘッダ").Rows(0)(0)))

        ' 詳細: FM_IRS11, then the send from the same list
        Dim m5 As New FM_IRM05
        m5.Show()
        Application.DoEvents()
        Pick(m5.odbg_Ichiran_M4, 0)
        Dim shown As String() = Nothing
        ' The handler is registered before the click that opens FM_IRS11. It reads the labels
        ' while the dialog is shown and then closes it, so the click can return.
        WhenShown(Of FM_IRS11)(Sub(d)
                                   shown = {d.olbl_SoushinKensu.Text, d.olbl_FurikomiGaku.Text, d.olbl_Furikomibi.Text}
                                   d.ocsc_ToolButton_0.PerformClick()
                               End Sub)
        m5.ocsc_ToolButton_1.PerformClick()
        Assert.AreEqual({"2", "25,000", " 3/21"}, shown)
        Assert.IsTrue(m5.Enabled, "the list takes input again after 詳細")
        m5.otxt_TsuushinPass.Text = "123456"
        m5.otxt_SoushinPass.Text = "654321"
        m5.otxt_CycleCD.Text = "01"
        Dim whileDone As Object = Nothing
        WhenShown(Of FM_IRS12)(Sub(d)
                                   ' This runs while FM_IRS12 is up, in the middle of the send,
                                   ' where 送信状態 is 9; after OK it becomes 3.
                                   whileDone = Sql("らくらく", "SELECT 送信状態 FROM 総振らくらく送信ヘッダ").Rows(0)(0)
                                   d.ocsc_OK.PerformClick()
                               End Sub)
        m5.ocsc_ToolButton_0.PerformClick()

        Assert.AreEqual(9, CInt(whileDone))
        Dim sh As DataRow = Sql("らくらく", "SELECT * FROM 総振らくらく送信ヘッダ").Rows(0)
        Assert.AreEqual(3, CInt(sh("送信状態")))
        Assert.IsFalse(IsDBNull(sh("送信日")))
        ' Both details become state 3, with 振込日 set to the 取組日 of 03/21.
        Assert.AreEqual(2, Sql("らくらく", "SELECT * FROM 総振らくらくデータ WHERE 送信状態 = 3 AND 振込日 LIKE '2024-03-21%'").Rows.Count)
        Dim sent As String() = HostSent()
        Assert.AreEqual(1, sent.Length)
        StringAssert.StartsWith("000002110110_", Path.GetFileName(sent(0)))
        Dim recs As String() = File.ReadAllText(sent(0), ShiftJis).Split({vbCrLf}, StringSplitOptions.None)
        ' Byte counts are checked rather than character counts, so a kana taking two bytes would
        ' shift every field after it.
        Assert.AreEqual({120, 120, 120, 120, 120}, recs.Take(5).Select(Function(r) ShiftJis.GetByteCount(r)).ToArray(), "120 bytes a record, a kana one byte")
        StringAssert.StartsWith("12101234567890ABC SHOJI", recs(0))
        StringAssert.StartsWith("20001MIZUHO         200SHITEN         000017654321ｽｽﾞｷ ｲﾁﾛｳ", recs(1))
        StringAssert.StartsWith("20001MIZUHO         300SHITEN         000011111111SATO HANAKO", recs(2))
        ' Trailer 8, count 000002 and total 000000025000.
        StringAssert.StartsWith("8000002000000025000", recs(3))
        StringAssert.StartsWith("9", recs(4))
        Assert.AreEqual({"211 通信正常"}, CommLog())
        StringAssert.Contains("FM_IRM05" & vbTab & "120" & vbTab & "0", History())
    End Sub

    <Test>
    Public Sub SendTakesTheCentersOfTheSelectedFileNotOfTheCurrentRow()
        Sql("らくらく", "INSERT INTO 総振らくらくヘッダ (HEAD_ID, 当方センター確認コード, 銀行センター確認コード, ソート順Ｄ) VALUES (1, @p0, @p1, 0)", cs_Toho, cs_Bank)
        Dim ins As String = "INSERT INTO 総振らくらく送信ヘッダ (送信HEAD_ID, HEAD_ID, 銀行センター確認コード, 当方センター確認コード, 送信状態, 依頼人コード, 依頼人名カナ, 仕向銀行コード, 仕向銀行名カナ, 仕向支店コード, 仕向支店名カナ, 口座番号, 預金種目, 取組日, 作成日, 送信件数, 合計金額) " &
            "VALUES (@p0, 1, @p1, @p2, 2, '1234567890', 'ABC SHOJI', '0009', 'SMBC', '100', 'HONTEN', '1234567', 1, @p3, @p3, 0, 0)"
        ' File 1 has a different own-center code and file 2 has the test's pair; both are already
        ' confirmed at 送信状態 2.
        Sql("らくらく", ins, 1, cs_Bank, "99999999999999", New Date(2024, 3, 21))
        Sql("らくらく", ins, 2, cs_Bank, cs_Toho, New Date(2024, 3, 21))
        Dim m5 As New FM_IRM05
        m5.Show()
        Application.DoEvents()
        ' the current row stays on file 1 while file 2 alone is selected, as a right-click leaves it
        Pick(m5.odbg_Ichiran_M4, 0)
        ' ClearSelection followed by selecting row 1 leaves the current cell on row 0 while only
        ' file 2 is selected.
        m5.odbg_Ichiran_M4.ClearSelection()
        m5.odbg_Ichiran_M4.Rows(1).Selected = True
        m5.otxt_TsuushinPass.Text = "123456"
        m5.otxt_SoushinPass.Text = "654321"
        m5.otxt_CycleCD.Text = "01"
        WhenShown(Of FM_IRS12)(Sub(d) d.ocsc_OK.PerformClick())
        m5.ocsc_ToolButton_0.PerformClick()
        m5.Dispose()

        Dim rec As String = File.ReadAllText(Path.Combine(Folder, "SYSTEMS", "F020"))
        ' F020 carries file 2's centers, and only file 2 moves to state 3.
        Assert.AreEqual({cs_Bank, cs_Toho}, {Mid(rec, 2, 14), Mid(rec, 16, 14)})
        Assert.AreEqual({2L, 3L}, Sql("らくらく", "SELECT 送信状態 FROM 総振らくらく送信ヘッダ ORDER BY 送信HEAD_ID").Rows.Cast(Of DataRow)().Select(Function(r) r(0)).ToArray())
    End Sub

    ' --- 照会 (FM_IRM06, services 213 and 212)

    <Test>
    Public Sub InquiryTotalsOnlyAndAllDetails()
        Sql("らくらく", "INSERT INTO 総振らくらくヘッダ (当方センター確認コード, 銀行センター確認コード, ソート順Ｄ) VALUES (@p0, @p1, 0)", cs_Toho, cs_Bank)
        ' Two 120-character answers. Service 213 gets header, trailer (2 items, 25000) and end
        ' record; service 212 gets the same with the two detail records between header and
        ' trailer.
        Dim hd As String = "1" & "21" & "0" & "1234567890" & F("ABC SHOJI", 40) & "0321" & "0009" & F("SMBC", 15) & "100" & F("HONTEN", 15) & "1" & "1234567" & Space(17)
        Dim tr As String = "8" & F(2, 6) & F(25000, 12) & Space(101)
        HostAnswer("000002130110", 120, hd, tr, "9" & Space(119))
        HostAnswer("000002120110", 120, hd,
            "2" & "0001" & F("MIZUHO", 15) & "200" & F("SHITEN", 15) & "0000" & "1" & "7654321" & F("TANAKA TARO", 30) & F(15000, 10) & "0" & F("0000000011", 10) & F("0000000000", 10) & "7" & " " & Space(7),
            "2" & "0001" & F("MIZUHO", 15) & "300" & F("SHITEN", 15) & "0000" & "1" & "1111111" & F("SATO HANAKO", 30) & F(10000, 10) & "0" & F("0000000022", 10) & F("0000000000", 10) & "7" & " " & Space(7),
            tr, "9" & Space(119))

        ' how 0 leads to service 213 and how 1 to service 212, as the log order asserted after the
        ' loop shows.
        For Each how As Integer In {0, 1}       ' 合計のみ, 全明細
            ' Default instances are used because the test reaches FM_IRM07 and FM_IRM13 through
            ' My.Forms after FM_IRM06 opens them.
            Dim m6 As FM_IRM06 = Global.Fbw_IRKRK.My.MyProject.Forms.FM_IRM06
            m6.Show()
            Application.DoEvents()
            m6.ocbo_Center.SelectedIndex = 0
            m6.ocbo_TouCenter.SelectedIndex = 0
            m6.otxt_TsuushinPass.Text = "123456"
            m6.otxt_SoushinPass.Text = "654321"
            m6.ocbo_How.SelectedIndex = how
            m6.ocsc_ToolButton_0.PerformClick()
            ' DoEvents lets the result screen appear before it is checked.
            Application.DoEvents()

            Dim m7 As FM_IRM07 = Global.Fbw_IRKRK.My.MyProject.Forms.FM_IRM07
            Assert.IsTrue(m7.Visible)
            Assert.AreEqual(1, m7.odbg_Ichiran_IRM51.Rows.Count)
            Assert.AreEqual({"ABC SHOJI", "1234567890", "2件", "25,000円"}, Cells(m7.odbg_Ichiran_IRM51.Rows(0), "依頼人名カナ", "依頼人コード", "データ合計件数", "合計金額"))
            If how = 1 Then
                ' Tool button 0 of FM_IRM07 leads to FM_IRM13 with the two 212 details; on the
                ' totals pass, tool button 1 is clicked instead.
                m7.ocsc_ToolButton_0.PerformClick()
                Application.DoEvents()
                Dim g As DataGridView = Global.Fbw_IRKRK.My.MyProject.Forms.FM_IRM13.odbg_Ichiran_IRS52
                Assert.AreEqual(2, g.Rows.Count)
                Assert.AreEqual({"TANAKA TARO", "15,000円", "7654321"}, Cells(g.Rows(0), "受取人名カナ", "振込金額", "口座番号"))
            Else
                m7.ocsc_ToolButton_1.PerformClick()
                Application.DoEvents()
            End If
        Next
        ' Both 212 details are also kept in Ｗ総振ＤTBL.
        Assert.AreEqual(2, Sql("MSメイン", "SELECT * FROM Ｗ総振ＤTBL WHERE 被仕向銀行コード = '0001'").Rows.Count)
        Assert.AreEqual({"213 通信正常", "212 通信正常"}, CommLog())
        StringAssert.Contains("FM_IRM06" & vbTab & "110" & vbTab & "0", History())
    End Sub

    ' --- 合計報告照会 (FM_IRM08, service 214) and 承認 (service 215)

    ''' <summary>A 200-byte totals-report record (cdz_GRM.HOKOKU_HOST) as the host answers service 214.</summary>
    Private Shared Function Hokoku(ByVal furi As String, ByVal sosin As String, ByVal ken As Integer, ByVal kin As Decimal, ByVal jokyo As String) As String
        ' The record is 200 characters when furi and sosin have four digits each. The sum is
        ' 1+2+1+10, year and date twice (16), name 40, bank 4+15, branch 4+15, type 1, account 8,
        ' three count/amount pairs of 7+15, jokyo 1 and 16 spaces.
        Return "1" & "21" & "0" & "1234567890" & Today.Year & furi & Today.Year & sosin & F("ABC SHOJI", 40) & "0009" & F("SMBC", 15) & "0100" & F("HONTEN", 15) & "1" & "01234567" _
               & F(ken, 7) & F(kin, 15) & F(0, 7) & F(0, 15) & F(0, 7) & F(0, 15) & jokyo & Space(16)
    End Function

    Private Sub Inquire214(ByVal furi As String, ByVal sosin As String, ByVal ParamArray recs() As String)
        Sql("らくらく", "INSERT INTO 総振らくらくヘッダ (当方センター確認コード, 銀行センター確認コード, 依頼人コード, ソート順Ｄ) VALUES (@p0, @p1, '1234567890', 0)", cs_Toho, cs_Bank)
        ' Without records given, two groups are answered: 2 items for 25000 at status 0, then 1
        ' item for 5000 at status 1.
        If recs.Length = 0 Then recs = {Hokoku("0325", "0321", 2, 25000, "0"), Hokoku("0326", "0322", 1, 5000, "1")}
        HostAnswer("000002140110", 200, recs)
        Dim m8 As FM_IRM08 = Global.Fbw_IRKRK.My.MyProject.Forms.FM_IRM08
        m8.Show()
        Application.DoEvents()
        ' The first identification and own-center entries are chosen; the company combo then shows
        ' the 依頼人コード of the header inserted above.
        m8.ocob_Sikibetu.SelectedIndex = 0
        m8.ocbo_Toho.SelectedIndex = 0
        Assert.AreEqual("1234567890", m8.ocob_Kaisya.Text)
        ' Empty furi and sosin leave the date fields blank, which in these tests leads to the list
        ' FM_IRM09; filled dates lead to FM_IRM10 instead.
        m8.otxt_SiteiTuki.Text = Left(furi, 2)
        m8.otxt_SiteiBi.Text = Mid(furi, 3)
        m8.otxt_SosinTuki.Text = Left(sosin, 2)
        m8.otxt_SosinBi.Text = Mid(sosin, 3)
        m8.otxt_Ansyo.Text = "123456"
        m8.ocsc_Access_0.PerformClick()
        Application.DoEvents()
        ' Every answered record is stored in 合計報告TBL.
        Assert.AreEqual(recs.Length, Sql("MSWIN", "SELECT * FROM 合計報告TBL").Rows.Count)
    End Sub

    <Test>
    Public Sub TotalsReportListAndApproval()
        Inquire214("", "")
        Dim m9 As FM_IRM09 = Global.Fbw_IRKRK.My.MyProject.Forms.FM_IRM09
        Assert.IsTrue(m9.Visible)
        ' Status 0 shows 未済 and 1 shows 済; 番号 is shown with two digits.
        Assert.AreEqual({"01", "2", "25,000", "未済"}, Cells(m9.odbg_Ichiran.Rows(0), "番号", "合計口数", "合計金額", "承認状況"))
        Assert.AreEqual({"02", "済"}, Cells(m9.odbg_Ichiran.Rows(1), "番号", "承認状況"))

        ' 番号 1 and the approval code pick the first group for service 215.
        m9.otxt_DataNo.Text = "1"
        m9.otxt_Syonin.Text = "ABC123"
        m9.ocsc_Access_0.PerformClick()
        Application.DoEvents()

        Assert.IsTrue(Global.Fbw_IRKRK.My.MyProject.Forms.FM_IRM11.Visible)
        Assert.AreEqual(0, Sql("MSWIN", "SELECT * FROM 合計報告TBL WHERE 報告状況 <> 1").Rows.Count)
        Dim rec As String = File.ReadAllText(HostSent().Single())
        ' The sent 215 record carries the first group's dates 0325 and 0321 with the current year.
        StringAssert.StartsWith("1210" & "1234567890" & Today.Year & "0325" & Today.Year & "0321" & "ABC SHOJI", rec)
        Assert.AreEqual({"214 通信正常", "215 通信正常"}, CommLog())
        StringAssert.Contains("FM_IRM08" & vbTab & "130" & vbTab & "0", History())
        StringAssert.Contains("FM_IRM09" & vbTab & "140" & vbTab & "0", History())
    End Sub

    <Test>
    Public Sub TotalsReportApprovalOfTheHundredAndFirstGroupSendsThatGroup()
        ' 101 groups, 振込指定日 01/01 to 04/17; the row picked fills 番号 and the approval finds that row
        Inquire214("", "", Enumerable.Range(0, 101).Select(Function(i) Hokoku(Format(1 + i \ 28, "00") & Format(1 + i Mod 28, "00"), "0101", 1, 1000, "0")).ToArray())
        Dim m9 As FM_IRM09 = Global.Fbw_IRKRK.My.MyProject.Forms.FM_IRM09
        ' Picking row 100 fills 番号 from that row, and the sent record must carry that row's 0417.
        Pick(m9.odbg_Ichiran, 100)
        m9.otxt_Syonin.Text = "ABC123"
        m9.ocsc_Access_0.PerformClick()
        Application.DoEvents()

        StringAssert.StartsWith("1210" & "1234567890" & Today.Year & "0417" & Today.Year & "0101", File.ReadAllText(HostSent().Single()))
    End Sub

    <Test>
    Public Sub TotalsReportApprovalSendsNothingWhenItsReportCannotBeWritten()
        Inquire214("", "")
        ' FSEND cannot be written where a folder of that name stands
        Directory.CreateDirectory(Path.Combine(Folder, "SYSTEMS", "FSEND"))
        Dim m9 As FM_IRM09 = Global.Fbw_IRKRK.My.MyProject.Forms.FM_IRM09
        m9.otxt_DataNo.Text = "1"
        m9.otxt_Syonin.Text = "ABC123"
        m9.ocsc_Access_0.PerformClick()
        Application.DoEvents()

        AssertNoApprovalSent("FM_IRM09")
    End Sub

    ''' <summary>The approval failed before its send: no 215 was asked of the transfer program, the report is unchanged.</summary>
    Private Shared Sub AssertNoApprovalSent(ByVal screen As String)
        ' The check is that F020 never named 215's control file, the log holds only 214, and the
        ' 2-item group stays at status 0 while the history ends with 9.
        StringAssert.DoesNotContain("000002150110", File.ReadAllText(Path.Combine(Folder, "SYSTEMS", "F020")))
        Assert.AreEqual({"214 通信正常"}, CommLog())
        Assert.AreEqual(0, CInt(Sql("MSWIN", "SELECT 報告状況 FROM 合計報告TBL WHERE 合計報告件数 = 2").Rows(0)(0)))
        StringAssert.Contains(screen & vbTab & "140" & vbTab & "9", History())
    End Sub

    <Test>
    Public Sub TotalsReportDetailApprovalSendsNothingWhenItsReportCannotBeWritten()
        ' Dates are given, so the screen reached is FM_IRM10 on the 0325/0321 group.
        Inquire214("0325", "0321")
        Directory.CreateDirectory(Path.Combine(Folder, "SYSTEMS", "FSEND"))
        Dim m10 As FM_IRM10 = Global.Fbw_IRKRK.My.MyProject.Forms.FM_IRM10
        m10.otxt_Syonin.Text = "ABC123"
        m10.ocsc_Access_0.PerformClick()
        Application.DoEvents()

        AssertNoApprovalSent("FM_IRM10")
    End Sub

    <Test>
    Public Sub TotalsReportDetailAndApproval()
        Inquire214("0325", "0321")
        Dim m10 As FM_IRM10 = Global.Fbw_IRKRK.My.MyProject.Forms.FM_IRM10
        Assert.IsTrue(m10.Visible)
        ' the dates shown are those of the row entered: 03/26 and 03/22, then back on 03/25 and 03/21
        Pick(m10.odbg_Meisai, 1)
        Assert.AreEqual({"26", "22"}, {m10.olbl_FuriBi.Text, m10.olbl_SosinBi.Text})
        Pick(m10.odbg_Meisai, 0)
        Assert.AreEqual({"25", "21"}, {m10.olbl_FuriBi.Text, m10.olbl_SosinBi.Text})
        m10.otxt_Syonin.Text = "ABC123"
        m10.ocsc_Access_0.PerformClick()
        Application.DoEvents()

        Dim m12 As FM_IRM12 = Global.Fbw_IRKRK.My.MyProject.Forms.FM_IRM12
        Assert.IsTrue(m12.Visible)
        ' FM_IRM12's grid also shows the dates of the row entered.
        Pick(m12.odbg_Meisai, 1)
        Assert.AreEqual({"26", "22"}, {m12.olbl_FuriBi.Text, m12.olbl_SosinBi.Text})
        ' The approval sets the 2-item group to 1 and sends one file.
        Assert.AreEqual(1, CInt(Sql("MSWIN", "SELECT 報告状況 FROM 合計報告TBL WHERE 合計報告件数 = 2").Rows(0)(0)))
        Assert.AreEqual(1, HostSent().Length)
        Assert.AreEqual({"214 通信正常", "215 通信正常"}, CommLog())
        StringAssert.Contains("FM_IRM10" & vbTab & "140" & vbTab & "0", History())
    End Sub

    ' --- the stored 通信暗証: FM_IRS01 keeps it encrypted on the header, the communication screens fill it in

    <Test>
    Public Sub StoredPinFillsTheInquiryScreen()
        Sql("らくらく", "INSERT INTO 総振らくらくヘッダ (HEAD_ID, 当方センター確認コード, 銀行センター確認コード, 仕向銀行コード, 仕向支店コード, 預金種目, 口座番号, ソート順Ｄ) VALUES (1, @p0, @p1, '0009', '100', 1, '1234567', 0)", cs_Toho, cs_Bank)
        cdz_IRM.vgs_FileNO = 1
        Dim s1 As New FM_IRS01
        s1.Show()
        Application.DoEvents()
        s1.otxt_IraiName.Text = "ABC SHOJI"
        s1.otxt_KaisyaCode.Text = "1234567890"
        ' The PIN typed here is saved by tool button 0 on header 1.
        s1.otxt_TusinAnsyo.Text = "246810"
        s1.ocsc_ToolButton_0.PerformClick()
        s1.Dispose()
        Dim stored As Object = Sql("らくらく", "SELECT 通信暗証 FROM 総振らくらくヘッダ").Rows(0)(0)
        Assert.IsInstanceOf(Of Byte())(stored)
        ' The value is stored as bytes whose ASCII reading does not contain the typed digits.
        Assert.IsFalse(Text.Encoding.ASCII.GetString(CType(stored, Byte())).Contains("246810"))

        Dim m6 As FM_IRM06 = Global.Fbw_IRKRK.My.MyProject.Forms.FM_IRM06
        m6.Show()
        Application.DoEvents()
        m6.ocbo_Center.SelectedIndex = 0
        m6.ocbo_TouCenter.SelectedIndex = 0
        ' Choosing both centers fills the PIN from the stored value.
        Assert.AreEqual("246810", m6.otxt_TsuushinPass.Text)
    End Sub
End Class
