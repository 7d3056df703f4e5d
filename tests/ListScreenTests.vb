Imports System.Runtime.InteropServices
Imports Fbw_IRKRK
Imports PCBank.FBWCommon

' The jobs started on the first screen (FM_IRM01, 振込不能情報): edit the refund account (FM_IRS01), delete an
' account, export (FM_IRS03, FM_IRS04, fm_irs15), confirm and release send files (FM_IRM04, FM_IRS08, FMZ_0012),
' switch screens and exit with the backup. Accounts HEAD_ID 1-4 are the list's rows 0-3; account 1 has the send
' files 10 (確認待ち, details 1 and 2) and 11 (送信可, detail 4), the manual detail 3 and the cancelled detail 5.
<TestFixture>
Public Class ListScreenTests
    ''' <summary>
    ''' Xlib calls used only by Activate below, to set the active-window property on the X display
    ''' the forms are drawn on.
    ''' </summary>
    <DllImport("libX11.so.6")> Private Shared Function XOpenDisplay(ByVal name As IntPtr) As IntPtr
    End Function
    <DllImport("libX11.so.6")> Private Shared Function XDefaultRootWindow(ByVal display As IntPtr) As IntPtr
    End Function
    <DllImport("libX11.so.6")> Private Shared Function XInternAtom(ByVal display As IntPtr, ByVal name As String, ByVal onlyIfExists As Boolean) As IntPtr
    End Function
    ''' <summary>
    ''' Format 32 with data passed ByRef as one IntPtr. Xlib reads 32-bit-format items as C longs,
    ''' which IntPtr matches on a 64-bit platform.
    ''' </summary>
    <DllImport("libX11.so.6")> Private Shared Function XChangeProperty(ByVal display As IntPtr, ByVal w As IntPtr, ByVal prop As IntPtr, ByVal type As IntPtr, ByVal format As Integer, ByVal mode As Integer, ByRef data As IntPtr, ByVal n As Integer) As Integer
    End Function
    <DllImport("libX11.so.6")> Private Shared Function XCloseDisplay(ByVal display As IntPtr) As Integer
    End Function

    <SetUp>
    Public Sub NewAccounts()
        ' Before each test: fresh databases and four accounts whose HEAD_ID order gives grid rows
        ' 0-3. It also adds the reconciliation rows that block deleting accounts 3 and 4, two send
        ' files for account 1, and account 1's five details.
        NewDatabases()
        ' Reason codes; every detail uses 1, which the CSV export shows as 口座なし.
        Sql("らくらく", "INSERT INTO CS振込不能事由 VALUES (1, '口座なし'), (2, '名義相違')")
        ' One shared statement for all accounts. Accounts 1 and 2 share center code C000000001,
        ' and accounts 3 and 4 share C000000002. 預金種目 is 1, 2, 9 and 9; ソート順Ｄ and 合計件数 are 0 for
        ' all.
        Dim ins As String = "INSERT INTO 総振らくらくヘッダ (HEAD_ID, 当方センター確認コード, 依頼人コード, 依頼人名カナ, 依頼人コードメモ, 仕向銀行コード, 仕向銀行名カナ, " &
            "仕向支店コード, 仕向支店名カナ, 預金種目, 口座番号, 今回受信有無, 合計件数, ソート順Ｄ) VALUES (@p0, @p1, @p2, @p3, 'ﾒﾓ', '0009', 'ﾐﾂｲｽﾐﾄﾓ', @p4, 'ｼﾃﾝ', @p5, @p6, 1, 0, 0)"
        Sql("らくらく", ins, 1, "C000000001", "1234567890", "ｶ)ﾃｽﾄ", "100", 1, "0001234")
        Sql("らくらく", ins, 2, "C000000001", "2222222222", "ｻﾝﾌﾟﾙ", "200", 2, "0099999")
        Sql("らくらく", ins, 3, "C000000002", "3333333333", "ﾍﾞﾂﾀﾞﾝ", "300", 9, "0000555")
        Sql("らくらく", ins, 4, "C000000002", "4444444444", "ｼｭｯｷﾝ", "400", 9, "0000666")
        ' These are the only rows outside the header for account 3 (a balance row) and account 4
        ' (a withdrawal 合計 row). Account 2 has none, so it alone can be deleted.
        Sql("らくらく", "INSERT INTO 総振残高照合 (HEAD_ID, 日付, 金額種類コード, 金額種類, ＰＣ件数, ＰＣ残高) VALUES (3, @p0, 0, '直前残高', 0, 0)", #3/1/2024#)
        Sql("らくらく", "INSERT INTO 総振出金照合 (HEAD_ID, 日付, 表示用日付, シーケンス番号, ＰＣ件数, ＰＣ出金金額, DATA_ID, 送信HEAD_ID) VALUES (4, @p0, '合計', 99, 0, 0, 0, 0)", #3/1/2024#)
        ' Both send files belong to account 1 with the same requester and 仕向 fields. They differ
        ' in state, description, date, count and total.
        ins = "INSERT INTO 総振らくらく送信ヘッダ (送信HEAD_ID, HEAD_ID, 当方センター確認コード, 送信状態, 依頼人コード, 依頼人名カナ, 仕向銀行コード, 仕向銀行名カナ, " &
            "仕向支店コード, 仕向支店名カナ, 口座番号, 預金種目, ファイル内容, 取組日, 作成日, 送信件数, 合計金額) VALUES (@p0, 1, 'C000000001', @p1, '1234567890', 'ｶ)ﾃｽﾄ', " &
            "'0009', 'ﾐﾂｲｽﾐﾄﾓ', '100', 'ｼﾃﾝ', '0001234', 1, @p2, @p3, @p3, @p4, @p5)"
        ' File 10: state 1, 3/5, two details totalling 30,000 (10,000 + 20,000). File 11: state 2,
        ' 3/6, one detail of 5,000.
        Sql("らくらく", ins, 10, 1, "ﾒﾓ1", #3/5/2024#, 2, 30000)
        Sql("らくらく", ins, 11, 2, "ﾒﾓ2", #3/6/2024#, 1, 5000)
        ' Details 1 and 2 sit in file 10 with state 1. Detail 3 is 手作業, in no file, with 振込日 3/10.
        ' Detail 4 sits in file 11 with state 2, and detail 5 is a 組戻し.
        AddDetail(1, 1, "ﾔﾏﾀﾞ", 10000, 10, 1, Nothing)
        AddDetail(2, 1, "ｽｽﾞｷ", 20000, 10, 1, Nothing)
        AddDetail(3, 3, "ｻﾄｳ", 7000, 0, 0, #3/10/2024#)
        AddDetail(4, 1, "ﾀﾅｶ", 5000, 11, 2, Nothing)
        AddDetail(5, 2, "ｷｬﾝｾﾙ", 100, 0, 0, Nothing)
        ' 取消区分 9 marks detail 5 cancelled; the CSV export leaves it out.
        Sql("らくらく", "UPDATE 総振らくらくデータ SET 取消区分 = 9 WHERE DATA_ID = 5")
        ' Questions numbered 4000-4999 get Yes; every other message gets Ok.
        MessageService.TestAnswer = Function(n) If(n >= 4000 AndAlso n < 5000, MsgBoxResult.Yes, MsgBoxResult.Ok)
        ' as in a new process: no account or send file chosen yet
        cdz_IRM.vgs_FileNO = 0
        cdz_IRM.vgs_SousinNO = 0
    End Sub

    <TearDown>
    Public Sub TearDown()
        ' Closes screens left open so default form instances do not carry over to the next test.
        CloseScreens()
    End Sub

    ' 訂正方法 1 再振込, 2 組戻し, 3 手作業
    Private Shared Sub AddDetail(ByVal id As Integer, ByVal method As Integer, ByVal name As String, ByVal amount As Decimal, ByVal sendId As Integer, ByVal state As Integer, ByVal furikomi As Object)
        ' 口座番号 is id × 1111111 in seven digits: detail 4 gets 4444444 and detail 3 gets 3333333,
        ' as the export tests expect. 受取人番号１ is A plus the id, and ２ is B. 当初振込日, 入金日 and 明細作成日
        ' are all 2/26/2024. The name fills the original, current and sort kana columns.
        Sql("らくらく", "INSERT INTO 総振らくらくデータ (DATA_ID, HEAD_ID, 取消区分, 振込不能事由, 訂正方法, 訂正方法表示文言, 当初会社コード, 当初振込日, 当初受取人名カナ, 入金日, " &
            "当初被仕向銀行コード, 当初被仕向支店コード, 当初預金種目, 当初口座番号, 被仕向銀行コード, 被仕向銀行名カナ, 被仕向支店コード, 被仕向支店名カナ, 預金種目, 口座番号, " &
            "受取人名カナ, 受取人名ソートカナ, 振込金額, 受取人番号１, 受取人番号２, 明細作成日, 送信HEAD_ID, 送信状態, 振込日) " &
            "VALUES (@p0, 1, 0, 1, @p1, @p2, '1234567890', @p3, @p4, @p3, '0005', '010', 1, '7654321', '0005', 'ﾐﾂﾋﾞｼ', '010', 'ｵｵｻｶ', 1, @p5, @p4, @p4, @p6, @p7, 'B', @p3, @p8, @p9, @p10)",
            id, method, {"", "再振込", "組戻し", "手作業"}(method), #2/26/2024#, name, Format(id * 1111111, "0000000"), amount, "A" & id, sendId, state, furikomi)
    End Sub

    ''' <summary>The program's start and its first screen, as Main shows it.</summary>
    Private Shared Function Start() As FM_IRM01
        ' Clearing after StartProgram leaves only the messages of the test's own steps. A new
        ' FM_IRM01 is then shown and pumped so its grid is loaded.
        StartProgram()
        MessageService.Shown.Clear()
        Dim f As New FM_IRM01
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' The window manager's part when the user clicks on a window: makes f the active window (Form.ActiveForm),
    ''' which FM_IRM04 asks before it takes a row. Xvfb here has no window manager.
    ''' </summary>
    Private Shared Sub Activate(ByVal f As Form)
        ' Opens a connection to the default display (null name) and writes the form's window into
        ' the root window's _NET_ACTIVE_WINDOW. It then pumps messages up to 50 times, 10 ms apart
        ' (about half a second), until Form.ActiveForm is f, and fails the test otherwise.
        Dim d As IntPtr = XOpenDisplay(IntPtr.Zero)
        ' Reading Handle creates the native window if it does not exist yet.
        Dim h As IntPtr = f.Handle
        ' Type 33 is the predefined WINDOW atom. Format is 32, mode 0 replaces the property, and
        ' the count is one item.
        XChangeProperty(d, XDefaultRootWindow(d), XInternAtom(d, "_NET_ACTIVE_WINDOW", False), New IntPtr(33), 32, 0, h, 1)
        ' XCloseDisplay flushes the pending request before the connection ends.
        XCloseDisplay(d)
        For i As Integer = 1 To 50
            Application.DoEvents()
            If Form.ActiveForm Is f Then Return
            Threading.Thread.Sleep(10)
        Next
        Assert.Fail("not active: " & f.Name)
    End Sub

    ''' <summary>In the save dialog fm_irs15 opens (title ファイル指定): the file type (1-based filter) and name, then save.</summary>
    Private Sub WhenSaveShown(ByVal filterIndex As Integer, ByVal name As String)
        ' The dialog is matched by its title, not its type. Only plain ComboBox instances are
        ' considered: the one with items is the file-type filter and the other is the name box,
        ' which gets a full path under SYSTEMS. For example, filterIndex 2 selects index 1.
        WhenShown(Of Form)(Sub(d)
                               Dim boxes As List(Of ComboBox) = d.Controls.OfType(Of ComboBox)().Where(Function(c) c.GetType() Is GetType(ComboBox)).ToList()
                               Dim types As ComboBox = boxes.First(Function(c) c.Items.Count > 0)
                               types.SelectedIndex = filterIndex - 1
                               boxes.First(Function(c) c IsNot types).Text = Path.Combine(Folder, "SYSTEMS", name)
                               d.AcceptButton.PerformClick()
                           End Sub, Function(d) d.Text = "ファイル指定")
    End Sub

    ''' <summary>In FMZ_0012: each key in turn with OK, then 取消 if the dialog is still open.</summary>
    Private Sub WhenKeyAsked(ByVal ParamArray keys() As String)
        ' Each key goes into the dialog's first text box, followed by OK. With a wrong key
        ' followed by the right one, the second entry closes the dialog; with the wrong key alone,
        ' the final cancel closes it.
        WhenShown(Of FMZ_0012)(Sub(d)
                                   For Each k As String In keys
                                       d.Controls.OfType(Of TextBox)().First().Text = k
                                       d.AcceptButton.PerformClick()
                                   Next
                                   If d.ButtonResult <> DialogResult.OK Then d.CancelButton.PerformClick()
                               End Sub)
    End Sub

    ''' <summary>
    ''' Returns Nothing when the account no longer exists, which the delete test checks.
    ''' </summary>
    Private Shared Function Header(ByVal headId As Integer) As DataRow
        Dim t As DataTable = Sql("らくらく", "SELECT * FROM 総振らくらくヘッダ WHERE HEAD_ID = @p0", headId)
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0))
    End Function

    Private Shared Function States(ByVal query As String) As Object()
        ' The first column of each row, in the query's order.
        Return Sql("らくらく", query).Rows.Cast(Of DataRow)().Select(Function(r) r(0)).ToArray()
    End Function

    Private Shared Function History() As String()
        Dim p As String = Path.Combine(Folder, "TraceLog", "RirekiJoho.txt")
        ' An empty array when no history has been written, so a test can assert that there is
        ' none.
        Return If(File.Exists(p), File.ReadAllLines(p), New String() {})
    End Function

    <Test>
    Public Sub EditTheRefundAccountStoresTheRequesterAndTheEncryptedPin()
        Dim m1 As FM_IRM01 = Start()
        ' Row 0 is account 1; tool button 0 opens FM_IRS01 for it.
        Pick(m1.odbg_Ichiran, 0)
        Dim shown As String = Nothing
        WhenShown(Of FM_IRS01)(Sub(d)
                                   ' Captures what the dialog loaded before anything changes. The
                                   ' account 0001234 is expected to show as 1234.
                                   shown = d.otxt_IraiName.Text & "/" & d.otxt_KaisyaCode.Text & "/" & d.olbl_KozaNo.Text
                                   ' The trailing space is expected to be dropped when the name is
                                   ' stored.
                                   d.otxt_IraiName.Text = "ｶ)ﾆｭｰ "
                                   d.otxt_KaisyaCode.Text = "9876543210"
                                   d.otxt_KaisyaMemo.Text = "ﾍﾝｺｳ"
                                   ' Six-digit 通信暗証, which is stored encrypted.
                                   d.otxt_TusinAnsyo.Text = "123456"
                                   d.ocsc_ToolButton_0.PerformClick()
                               End Sub)
        m1.ocsc_ToolButton_0.PerformClick()

        Assert.AreEqual("ｶ)ﾃｽﾄ/1234567890/1234", shown)
        Dim h As DataRow = Header(1)
        Assert.AreEqual({"ｶ)ﾆｭｰ", "9876543210", "ﾍﾝｺｳ"}, {h("依頼人名カナ"), h("依頼人コード"), h("依頼人コードメモ")})
        ' stored encrypted as bytes; the program reads it back for its own center code (as FM_IRM05 pre-fills it)
        Assert.IsInstanceOf(Of Byte())(h("通信暗証"))
        ' Reading it back through the program's own call returns the typed pin.
        Assert.AreEqual("123456", cdz_IRM.pffs_GetAnsyo("C000000001"))
        ' Account 2 shares the center code but was not edited, so its 通信暗証 stays null.
        Assert.IsTrue(IsDBNull(Header(2)("通信暗証")))
        ' The list is refreshed with the new name, and no message is shown.
        Assert.AreEqual("ｶ)ﾆｭｰ", m1.odbg_Ichiran.Rows(0).Cells("依頼人名カナ").Value)
        Assert.IsEmpty(MessageService.Shown)
    End Sub

    <Test>
    Public Sub EditChecksTheCompanyCodeAndAsksBeforeDroppingChanges()
        Dim m1 As FM_IRM01 = Start()
        ' Row 1 is account 2.
        Pick(m1.odbg_Ichiran, 1)
        MessageService.TestAnswer = Function(n) If(n = 4107, MsgBoxResult.No, MsgBoxResult.Ok)
        Dim closed As Boolean
        WhenShown(Of FM_IRS01)(Sub(d)
                                   ' a 9-digit company code is refused (7082) and the dialog stays
                                   d.otxt_KaisyaCode.Text = "123456789"
                                   d.ocsc_ToolButton_0.PerformClick()
                                   ' a changed name (the user leaves the box), then 取消: 4107 answered No drops it
                                   d.ActiveControl = d.otxt_IraiName
                                   d.otxt_IraiName.Text = "ﾍﾝｺｳ"
                                   d.ActiveControl = d.otxt_KaisyaMemo
                                   d.ocsc_ToolButton_1.PerformClick()
                                   ' The dialog is closed after the No to 4107.
                                   closed = d.IsDisposed
                               End Sub)
        m1.m_M1_Edit.PerformClick()

        Assert.AreEqual({7082, 4107}, MessageService.Shown.ToArray())
        Assert.IsTrue(closed)
        Dim h As DataRow = Header(2)
        ' Neither the refused code nor the dropped name reaches the header.
        Assert.AreEqual({"ｻﾝﾌﾟﾙ", "2222222222"}, {h("依頼人名カナ"), h("依頼人コード")})
    End Sub

    <Test>
    Public Sub DeleteRemovesAnAccountWithoutRowsAndWritesTheHistory()
        Dim m1 As FM_IRM01 = Start()
        ' Row 1 is account 2, which has no details and no reconciliation rows; 4055 is answered
        ' Yes.
        Pick(m1.odbg_Ichiran, 1)
        m1.ocsc_ToolButton_1.PerformClick()

        Assert.AreEqual({4055}, MessageService.Shown.ToArray())
        Assert.IsNull(Header(2))
        Assert.AreEqual(3, m1.odbg_Ichiran.Rows.Count)
        Dim line As String() = History().Single().Split(CChar(vbTab))
        ' Fields 2, 3, 4 and 8 of the single history line. Field 8 holds the center code, 当座 for
        ' 預金種目 2, and account 0099999 without its leading zeros.
        Assert.AreEqual({"FM_IRM01", "230", "0", "C000000001,当座,99999"}, {line(2), line(3), line(4), line(8)})
    End Sub

    <Test>
    Public Sub DeleteRefusesAnAccountThatStillHasDetailsOrReconciliationRows()
        Dim m1 As FM_IRM01 = Start()
        MessageService.TestAnswer = Function(n) If(n = 4055, MsgBoxResult.No, MsgBoxResult.Ok)
        ' Rows 0, 2 and 3 are accounts 1, 3 and 4, each refused before any question. Row 1
        ' (account 2) reaches 4055, which is answered No.
        For Each row As Integer In {0, 2, 3, 1}
            Pick(m1.odbg_Ichiran, row)
            m1.m_M1_Delete.PerformClick()
        Next

        ' details (2105), balance reconciliation (2057), withdrawal reconciliation (1028); the empty one answered No
        Assert.AreEqual({2105, 2057, 1028, 4055}, MessageService.Shown.ToArray())
        ' All four accounts remain, and no history is written.
        Assert.AreEqual(4, Sql("らくらく", "SELECT count(*) FROM 総振らくらくヘッダ").Rows(0)(0))
        Assert.IsEmpty(History())
    End Sub

    <Test>
    Public Sub ExportTextWritesTheZenginFileOfASendFileAndOfAManualDetail()
        Dim m1 As FM_IRM01 = Start()
        Pick(m1.odbg_Ichiran, 0)
        ' a .csv name with the TEXT filter is refused (7245) and the dialog asked again
        MessageService.TestAnswer = Function(n)
                                        If n = 7245 Then WhenSaveShown(2, "send.txt")
                                        Return MsgBoxResult.Ok
                                    End Function
        Dim rows As Integer
        WhenShown(Of FM_IRS03)(Sub(d3)
                                   d3.oopt_Keisiki_0.Checked = True
                                   WhenShown(Of FM_IRS04)(Sub(d4)
                                                              ' Three rows: send files 10 and 11, and the manual
                                                              ' detail 3. Row 1 is file 11 and row 2 is the manual
                                                              ' detail.
                                                              rows = d4.odbg_Data.Rows.Count
                                                              Pick(d4.odbg_Data, 1)
                                                              WhenSaveShown(2, "send.csv")
                                                              d4.ocsc_ToolButton_0.PerformClick()
                                                              Pick(d4.odbg_Data, 2)
                                                              ' Filter 3 with a .dat name writes the manual
                                                              ' detail.
                                                              WhenSaveShown(3, "manual.dat")
                                                              d4.ocsc_ToolButton_0.PerformClick()
                                                              ' Button 1 closes FM_IRS04, and FM_IRS03's button 1
                                                              ' then closes that screen.
                                                              d4.ocsc_ToolButton_1.PerformClick()
                                                          End Sub)
                                   d3.ocsc_ToolButton_0.PerformClick()
                                   d3.ocsc_ToolButton_1.PerformClick()
                               End Sub)
        m1.ocsc_ToolButton_3.PerformClick()

        ' the two send files and the manual detail are listed
        Assert.AreEqual(3, rows)
        ' One refusal, then one 6033 for each file written. The refused csv name was never
        ' created.
        Assert.AreEqual({7245, 6033, 6033}, MessageService.Shown.ToArray())
        Assert.IsFalse(File.Exists(Path.Combine(Folder, "SYSTEMS", "send.csv")))
        ' send file 11: header (依頼人, 取組日 0306, 仕向 bank/branch/type/account), its one detail, trailer, end; 120 Shift_JIS bytes each
        Dim send As String() = File.ReadAllLines(Path.Combine(Folder, "SYSTEMS", "send.txt"), ShiftJis)
        Assert.AreEqual(4, send.Length)
        ' Half-width kana take one Shift_JIS byte each, so the lengths count bytes, not
        ' characters.
        Assert.IsTrue(send.All(Function(l) ShiftJis.GetByteCount(l) = 120))
        ' TrimEnd drops the padding. 依頼人名 fills 40 places (ｶ)ﾃｽﾄ plus 35 spaces), which puts 取組日
        ' 0306 at offset 1 + 2 + 1 + 10 + 40 = 54.
        Assert.AreEqual("12101234567890ｶ)ﾃｽﾄ" & Space(35) & "03060009ﾐﾂｲｽﾐﾄﾓ" & Space(8) & "100ｼﾃﾝ" & Space(12) & "10001234", send(0).TrimEnd())
        Assert.AreEqual("20005ﾐﾂﾋﾞｼ" & Space(10) & "010ｵｵｻｶ" & Space(11) & "000014444444ﾀﾅｶ" & Space(27) & "00000050000A4" & Space(8) & "B" & Space(9) & "7", send(1).TrimEnd())
        ' Trailer: 8, count 000001, total 000000005000. The end record is 9.
        Assert.AreEqual({"8000001000000005000", "9"}, {send(2).TrimEnd(), send(3).TrimEnd()})
        ' the manual detail 3: the account's header with its 振込日 (0310), the detail alone
        Dim manual As String() = File.ReadAllLines(Path.Combine(Folder, "SYSTEMS", "manual.dat"), ShiftJis)
        Assert.AreEqual(4, manual.Length)
        ' Same offset 54 as the send file; the manual detail puts its 振込日 3/10 there.
        Assert.AreEqual("0310", manual(0).Substring(54, 4))
        Assert.IsTrue(manual(1).StartsWith("20005ﾐﾂﾋﾞｼ") AndAlso manual(1).Contains("3333333ｻﾄｳ"))
        ' Trailer for the one detail of 7,000.
        Assert.AreEqual("8000001000000007000", manual(2).TrimEnd())
        ' One history line per file written, each with FM_IRM01, 960 and 0 in fields 2-4.
        Assert.AreEqual({"FM_IRM01" & vbTab & "960" & vbTab & "0", "FM_IRM01" & vbTab & "960" & vbTab & "0"}, History().Select(Function(l) String.Join(vbTab, l.Split(CChar(vbTab)).Skip(2).Take(3))).ToArray())
    End Sub

    ''' <summary>From FM_IRM01, 外部保存 of the first account as CSV into SYSTEMS\name; its lines split at the commas.</summary>
    Private Function ExportCsv(ByVal name As String) As String()()
        ' Option 1 selects CSV, for which the save dialog comes straight from FM_IRS03's button 0.
        ' The file is read back as Shift_JIS.
        Dim m1 As FM_IRM01 = Start()
        Pick(m1.odbg_Ichiran, 0)
        WhenShown(Of FM_IRS03)(Sub(d3)
                                   d3.oopt_Keisiki_1.Checked = True
                                   WhenSaveShown(2, name)
                                   d3.ocsc_ToolButton_0.PerformClick()
                                   d3.ocsc_ToolButton_1.PerformClick()
                               End Sub)
        m1.m_M1_Hozon.PerformClick()
        Return File.ReadAllLines(Path.Combine(Folder, "SYSTEMS", name), ShiftJis).Select(Function(l) l.Split(","c)).ToArray()
    End Function

    <Test>
    Public Sub ExportCsvWritesTheDetailsOfTheAccount()
        Dim lines As String()() = ExportCsv("account.csv")

        ' 6033 appears once, for the one file.
        Assert.AreEqual({6033}, MessageService.Shown.ToArray())
        ' the four details of account 1 in input order, not the cancelled one; each line: 21, the account, then the detail
        Assert.AreEqual(4, lines.Length)
        ' Fields 0-10: 21, bank code and name, branch code and name, 預金種目 with its label, the
        ' account, the requester's name and code, and the center code.
        Assert.AreEqual({"21", "0009", "ﾐﾂｲｽﾐﾄﾓ", "100", "ｼﾃﾝ", "1", "普通", "0001234", "ｶ)ﾃｽﾄ", "1234567890", "C000000001"}, lines(0).Take(11).ToArray())
        ' Field 28 is the payee. The order is DATA_ID 1-4, with detail 5 left out as cancelled.
        Assert.AreEqual({"ﾔﾏﾀﾞ", "ｽｽﾞｷ", "ｻﾄｳ", "ﾀﾅｶ"}, lines.Select(Function(l) l(28)).ToArray())
        ' 事由, 状態 and 訂正 of the manual detail, its 振込日 and amount
        Assert.AreEqual({"1", "口座なし", "0", "未送信", "3", "手作業", "2/26", "2/26", "1234567890", "3/10", "7000"}, lines(2).Skip(11).Take(11).ToArray())
        Assert.AreEqual("FM_IRM01" & vbTab & "960" & vbTab & "0", String.Join(vbTab, History().Single().Split(CChar(vbTab)).Skip(2).Take(3)))
    End Sub

    <Test>
    Public Sub ExportCsvLabelsASavingsAccountInItsOwnColumn()
        ' Gives account 1 預金種目 4.
        Sql("らくらく", "UPDATE 総振らくらくヘッダ SET 預金種目 = 4 WHERE HEAD_ID = 1")
        Dim first As String() = ExportCsv("savings.csv")(0)

        ' Fields 5-8: code 4, label 貯蓄, the account and the requester.
        Assert.AreEqual({"4", "貯蓄", "0001234", "ｶ)ﾃｽﾄ"}, first.Skip(5).Take(4).ToArray())
        Assert.AreEqual("ﾔﾏﾀﾞ", first(28))
    End Sub

    <Test>
    Public Sub ConfirmTogglesASendFileAndItsDetailsAndShowsItsPayees()
        Dim m1 As FM_IRM01 = Start()
        Pick(m1.odbg_Ichiran, 0)
        ' ocmd_GamenStatus_2 opens FM_IRM04 as its default instance and hides FM_IRM01.
        m1.ocmd_GamenStatus_2.PerformClick()
        Dim m4 As FM_IRM04 = Global.Fbw_IRKRK.My.MyProject.Forms.FM_IRM04
        Assert.IsTrue(m4.Visible AndAlso Not m1.Visible)
        ' Needed before using the grid, since FM_IRM04 checks Form.ActiveForm first.
        Activate(m4)
        ' Row 1 is send file 11 (送信可); ossc_OK on it performs 確認解除.
        Pick(m4.odbg_Kakunin, 1)
        m4.ossc_OK.PerformClick()
        ' Header states, then detail states, each in id order, captured between the two clicks.
        Dim afterRelease As Object() = States("SELECT 送信状態 FROM 総振らくらく送信ヘッダ ORDER BY 送信HEAD_ID").Concat(States("SELECT 送信状態 FROM 総振らくらくデータ ORDER BY DATA_ID")).ToArray()
        ' Row 0 is file 10 (確認待ち). ossc_OK confirms it, and the button then reads 確認解除 for the
        ' file that is now 送信可.
        Pick(m4.odbg_Kakunin, 0)
        m4.ossc_OK.PerformClick()
        Dim label As String = m4.ossc_OK.Text
        Dim payees As String = Nothing
        ' Tool button 1 opens FM_IRS08 with the payees of the selected file 10.
        WhenShown(Of FM_IRS08)(Sub(d)
                                   payees = String.Join(",", d.odbg_Meisai_M23.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("受取人名カナ").Value))
                                   d.ocsc_ToolButton_0.PerformClick()
                               End Sub)
        m4.ocsc_ToolButton_1.PerformClick()

        ' 確認解除 of send file 11 takes it and its detail 4 back to 1; 確認 of 10 makes it and details 1, 2 送信可 (2)
        Assert.AreEqual({1L, 1L, 1L, 1L, 0L, 1L, 0L}, afterRelease)
        ' File 10 is now 2 and file 11 is back to 1. Details 1 and 2 are now 2, detail 4 is 1, and
        ' details 3 and 5 stay at 0.
        Assert.AreEqual({2L, 1L}, States("SELECT 送信状態 FROM 総振らくらく送信ヘッダ ORDER BY 送信HEAD_ID"))
        Assert.AreEqual({2L, 2L, 0L, 1L, 0L}, States("SELECT 送信状態 FROM 総振らくらくデータ ORDER BY DATA_ID"))
        Assert.AreEqual("確認解除(&N)", label)
        Assert.AreEqual("ﾔﾏﾀﾞ,ｽｽﾞｷ", payees)
        ' back from the payee list the screen reloads, and the button still reads 確認解除
        Assert.AreEqual("確認解除(&N)", m4.ossc_OK.Text)
        Assert.IsEmpty(MessageService.Shown)
    End Sub

    <Test>
    Public Sub ConfirmAndReleaseAskForTheAdministratorKey()
        ' this test's own key, stored as the stand-ins store it: Security.Encrypt with the key string the program
        ' decrypts with, its hex digits as the bytes EBICDIC keeps; the program's start cuts it at Chr(0)
        Dim plain As String = "K3Y-" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim key As Object = plain & Chr(0)
        ' Encrypt leaves its result in key. Its characters are read as hex, two per byte; for
        ' example, 0A1F gives bytes 10 and 31.
        Security.Encrypt(key, "<DECRYPT_KEY>")
        Dim bytes As Byte() = Enumerable.Range(0, CStr(key).Length \ 2).Select(Function(i) Convert.ToByte(CStr(key).Substring(i * 2, 2), 16)).ToArray()
        ' Turns the administrator key on and stores it in the MSWIN table before the program
        ' starts and reads it.
        Sql("MSWIN", "UPDATE 共通TBL SET 管理者キー使用有無 = 1, 管理者キー = @p0", bytes)
        Dim m1 As FM_IRM01 = Start()
        Pick(m1.odbg_Ichiran, 0)
        m1.ocmd_GamenStatus_2.PerformClick()
        Dim m4 As FM_IRM04 = Global.Fbw_IRKRK.My.MyProject.Forms.FM_IRM04
        Activate(m4)

        ' 送信可 send file 11: a wrong key (then 取消) stops 確認解除 and 解放; 解放 with the key goes through
        Pick(m4.odbg_Kakunin, 1)
        ' One wrong key, then cancel: 確認解除 is not carried out.
        WhenKeyAsked("WRONG")
        m4.ossc_OK.PerformClick()
        ' The same happens for 解放 through tool button 0.
        WhenKeyAsked("WRONG")
        m4.ocsc_ToolButton_0.PerformClick()
        Dim afterWrong As Object() = States("SELECT 送信状態 FROM 総振らくらく送信ヘッダ ORDER BY 送信HEAD_ID")
        ' Through the menu, the second entry is right, so 4053 is asked, answered Yes, and file 11
        ' is released.
        WhenKeyAsked("WRONG", plain)
        m4.m_M3_Free.PerformClick()

        Assert.AreEqual({1L, 2L}, afterWrong)
        Assert.AreEqual({4053}, MessageService.Shown.ToArray())
        ' File 11 is gone, detail 4 is freed to 送信HEAD_ID 0 and state 0, and FM_IRM04 lists only
        ' file 10.
        Assert.AreEqual({10L}, States("SELECT 送信HEAD_ID FROM 総振らくらく送信ヘッダ"))
        Assert.AreEqual({10L, 10L, 0L, 0L, 0L}, States("SELECT 送信HEAD_ID FROM 総振らくらくデータ ORDER BY DATA_ID"))
        Assert.AreEqual({1L, 1L, 0L, 0L, 0L}, States("SELECT 送信状態 FROM 総振らくらくデータ ORDER BY DATA_ID"))
        Assert.AreEqual(1, m4.odbg_Kakunin.Rows.Count)
    End Sub

    <Test>
    Public Sub StatusButtonsMoveBetweenTheScreensTheRightsAllow()
        ' security on: the user may create, confirm and inquire (not receive, send, report)
        Sql("MSWIN", "UPDATE 共通TBL SET ログインユーザＩＤ = 'U1', セキュリティー使用有無 = '1'")
        Sql("MSWIN", "INSERT INTO 暗証番号TBL (ユーザーＩＤ, らくらく訂正総振権限) VALUES ('U1', '011010')")
        Dim m1 As FM_IRM01 = Start()
        Assert.AreEqual({True, True, False, True, False}, {m1.ocmd_GamenStatus_1.Enabled, m1.ocmd_GamenStatus_2.Enabled, m1.ocmd_GamenStatus_3.Enabled, m1.ocmd_GamenStatus_4.Enabled, m1.ocmd_GamenStatus_5.Enabled})
        Assert.AreEqual({True, False}, {m1.ocsc_ToolButton_1.Visible, m1.ocsc_ToolButton_4.Visible})

        Pick(m1.odbg_Ichiran, 0)
        ' Button 3 is disabled, so PerformClick does nothing; button 2 then opens FM_IRM04.
        m1.ocmd_GamenStatus_3.PerformClick()
        m1.ocmd_GamenStatus_2.PerformClick()
        Dim forms = Global.Fbw_IRKRK.My.MyProject.Forms
        Dim m4 As FM_IRM04 = forms.FM_IRM04
        Assert.IsTrue(m4.Visible AndAlso Not m1.Visible)
        Assert.AreEqual({False, True, False}, {m4.ocmd_GamenStatus_3.Enabled, m4.ocmd_GamenStatus_4.Enabled, m4.ocmd_GamenStatus_5.Enabled})
        ' FM_IRM04's status 4 opens FM_IRM06 and disposes FM_IRM04. FM_IRM06's status 0 returns to
        ' the list with all four accounts.
        m4.ocmd_GamenStatus_4.PerformClick()
        Application.DoEvents()
        Assert.IsTrue(m4.IsDisposed)
        Dim m6 As FM_IRM06 = forms.FM_IRM06
        Assert.IsTrue(m6.Visible)
        m6.ocmd_GamenStatus_0.PerformClick()
        Application.DoEvents()
        Assert.IsTrue(forms.FM_IRM01.Visible AndAlso m6.IsDisposed)
        Assert.AreEqual(4, forms.FM_IRM01.odbg_Ichiran.Rows.Count)
    End Sub

    <Test>
    Public Sub EveryRightOpensSendAndReportAndBackTheList()
        ' No security settings are made here, so every status button works, even without a picked
        ' row.
        Dim m1 As FM_IRM01 = Start()
        Dim forms = Global.Fbw_IRKRK.My.MyProject.Forms
        m1.ocmd_GamenStatus_3.PerformClick()
        Dim m5 As FM_IRM05 = forms.FM_IRM05
        Assert.IsTrue(m5.Visible AndAlso Not m1.Visible)
        ' The path is FM_IRM05 → FM_IRM08 → FM_IRM01, and each switch disposes the screen it
        ' leaves.
        m5.ocmd_GamenStatus_5.PerformClick()
        Application.DoEvents()
        Dim m8 As FM_IRM08 = forms.FM_IRM08
        Assert.IsTrue(m8.Visible AndAlso m5.IsDisposed)
        m8.ocmd_Syukin.PerformClick()
        Application.DoEvents()
        Assert.IsTrue(forms.FM_IRM01.Visible AndAlso m8.IsDisposed)
    End Sub

    <Test>
    Public Sub CloseButtonIsRefusedAndExitBacksUpTheFile()
        ' Turns on the automatic backup taken at exit.
        Sql("らくらく", "UPDATE 自動バックアップ設定TBL SET バックアップ = 1")
        Dim m1 As FM_IRM01 = Start()
        ' The close request is refused with 3000, and the window stays.
        m1.Close()
        Application.DoEvents()
        Assert.AreEqual({3000}, MessageService.Shown.ToArray())
        Assert.IsTrue(m1.Visible AndAlso Not m1.IsDisposed)

        ' Read before exit so the backup can be compared with the file as it stood.
        Dim db As Byte() = File.ReadAllBytes(DbFile("らくらく"))
        ' ToolButton0_0 exits, which writes the backup and disposes the form.
        m1.ocsc_ToolButton0_0.PerformClick()

        ' らくらく.BAK beside the file: a 256-byte header "FBWIN,らくらく.accdb,<size>" (Shift_JIS, zero-filled), then the file
        Dim bak As Byte() = File.ReadAllBytes(Path.Combine(Folder, "DATA", "らくらく.BAK"))
        Dim head As Byte() = ShiftJis.GetBytes("FBWIN,らくらく.accdb," & db.Length)
        Assert.AreEqual(head, bak.Take(head.Length).ToArray())
        ' After the Shift_JIS text come zeros up to 256 bytes, then the database bytes unchanged.
        Assert.IsTrue(bak.Skip(head.Length).Take(256 - head.Length).All(Function(b) b = 0))
        Assert.AreEqual(db, bak.Skip(256).ToArray())
        Assert.IsTrue(m1.IsDisposed)
    End Sub
End Class
