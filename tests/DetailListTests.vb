Imports Fbw_IRKRK
Imports PCBank.FBWCommon

' The jobs that go through FM_IRM02 (振込不能明細, the details of one account): browse, delete, search and sort,
' extract into a send file, the send-data list (FM_IRS07, FM_IRS08) and the reconciliation tables (FM_IRS09,
' FM_IRS10). Account HEAD_ID 1 has four details; each test drives the program's own screens and reads らくらく.
<TestFixture>
Public Class DetailListTests
    ''' <summary>
    ''' Runs before every test: fresh databases, then one account (HEAD_ID 1). Its counts are 再振込 2,
    ''' 組戻し 0, 手作業 1, 保留 1 and 合計 4, which agree with the 訂正方法 values 4, 1, 1 and 3 of the four
    ''' details added below. The tests rely on list rows 0-3 being details 1-4 under ソート順Ｄ 0.
    ''' </summary>
    <SetUp>
    Public Sub NewAccount()
        NewDatabases()
        ' Reason code 1, which every detail's 振込不能事由 refers to.
        Sql("らくらく", "INSERT INTO CS振込不能事由 VALUES (1, '口座番号相違')")
        ' 預金種目 9 is the value the browse test expects to read as 別段. ソート順Ｄ 0 is overwritten by the
        ' tests that need another order.
        Sql("らくらく", "INSERT INTO 総振らくらくヘッダ (HEAD_ID, 依頼人コード, 依頼人名カナ, 仕向銀行コード, 仕向支店コード, 仕向支店名カナ, 預金種目, 口座番号, " &
            "再振込件数, 組戻し件数, 手作業件数, 保留件数, 合計件数, ソート順Ｄ, 不突合有無, 不突合金額) VALUES (1, '1234567890', 'ｶ)ﾃｽﾄ', '0009', '397', 'ｺｳｼﾞﾏﾁ', 9, '0001234', 2, 0, 1, 1, 4, 0, 0, 0)")
        ' Names and company codes are spread so that each sort gives a different order. By sort
        ' kana the order is ｱｵｷ 2, ｱｻﾉ 4, ｶﾜｲ 3, ﾔﾏﾀﾞ 1. By 当初会社コード it is 2, 3, 1, 4.
        AddDetail(1, 4, "ﾔﾏﾀﾞ ﾊﾅｺ", 1000000, "3000000000")
        AddDetail(2, 1, "ｱｵｷ ｼﾞﾛｳ", 25000, "1000000000")
        AddDetail(3, 1, "ｶﾜｲ ﾀﾛｳ", 3000, "2000000000")
        AddDetail(4, 3, "ｱｻﾉ ｲﾁﾛｳ", 7000, "4000000000")
        ' Answers are set after StartProgram and the message record is cleared. Each test
        ' therefore counts only the messages its own steps raise, with every question answered Yes
        ' unless the test replaces the answer.
        StartProgram()
        MessageService.TestAnswer = Function(n) MsgBoxResult.Yes
        MessageService.Shown.Clear()
        ' FileNO 1 is the HEAD_ID inserted above, so FM_IRM02 opened straight by OpenList loads
        ' that account's details.
        cdz_IRM.vgs_FileNO = 1
        cdz_IRM.vgs_SerialNO = 0
    End Sub

    ''' <summary>
    ''' Closes whatever screens a test left open, so the next test's default form instances start
    ''' fresh.
    ''' </summary>
    <TearDown>
    Public Sub TearDown()
        CloseScreens()
    End Sub

    ' 訂正方法 1 再振込, 3 手作業, 4 保留; not in a send file
    Private Shared Sub AddDetail(ByVal id As Integer, ByVal method As Integer, ByVal name As String, ByVal amount As Decimal, ByVal company As String)
        ' Every detail gets the same bank, branch and account, and no send file (送信HEAD_ID 0, 送信状態
        ' 0). 受取人名ソートカナ is the name without its space. 受取人番号１ is id × 111 in ten digits, so detail
        ' 4 gets 0000000444. Only a 手作業 detail (method 3) gets a 振込日, 10/20/2024; the others get
        ' Nothing.
        Sql("らくらく", "INSERT INTO 総振らくらくデータ (DATA_ID, HEAD_ID, 取消区分, 振込不能事由, 訂正方法, 訂正方法表示文言, 当初会社コード, 当初振込日, 入金日, " &
            "被仕向銀行コード, 被仕向支店コード, 預金種目, 口座番号, 受取人名カナ, 受取人名ソートカナ, 振込金額, 受取人番号１, 受取人番号２, 送信HEAD_ID, 送信状態, 振込日) " &
            "VALUES (@p0, 1, 0, 1, @p1, @p2, @p3, @p4, @p4, '0005', '001', 1, '0111222', @p5, @p6, @p7, @p8, '', 0, 0, @p9)",
            id, method, {"", "再振込", "組戻し", "手作業", "保留"}(method), company, #10/12/2024#, name, name.Replace(" ", ""), amount,
            Format(id * 111, "0000000000"), If(method = 3, CObj(#10/20/2024#), Nothing))
    End Sub

    ' FM_IRM02 as the program shows it (its default instance, which FMZ_0006 searches)
    Private Function OpenList() As FM_IRM02
        ' Show followed by DoEvents lets the form's load handling fill the grid before the caller
        ' reads it.
        Dim f As FM_IRM02 = Global.Fbw_IRKRK.My.MyProject.Forms.FM_IRM02
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Ids(ByVal f As FM_IRM02) As Integer()
        ' DATA_ID of each grid row in display order, which is how the tests check a sort.
        Return f.odbg_Meisai_M2.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CInt(r.Cells("DATA_ID").Value)).ToArray()
    End Function

    Private Shared Function SelectedId(ByVal f As FM_IRM02) As Integer
        ' Reads the first selected row, so it throws if the grid has no selection.
        Return CInt(f.odbg_Meisai_M2.SelectedRows(0).Cells("DATA_ID").Value)
    End Function

    Private Shared Function Count(ByVal where As String) As Integer
        ' The argument follows FROM, so callers pass a table name with an optional WHERE clause.
        Return CInt(Sql("らくらく", "SELECT count(*) FROM " & where).Rows(0)(0))
    End Function

    <Test>
    Public Sub BrowseFromTheAccountListShowsTheDetailsInTheSavedOrder()
        ' Set before FM_IRM01 opens FM_IRM02, so the order shown must come from the saved header
        ' value.
        Sql("らくらく", "UPDATE 総振らくらくヘッダ SET ソート順Ｄ = 4")
        Dim m1 As FM_IRM01 = Global.Fbw_IRKRK.My.MyProject.Forms.FM_IRM01
        m1.Show()
        Application.DoEvents()
        ' The status button opens FM_IRM02 as its default instance, which is what the next lines
        ' fetch.
        m1.ocmd_GamenStatus_1.PerformClick()
        Application.DoEvents()

        Dim f As FM_IRM02 = Global.Fbw_IRKRK.My.MyProject.Forms.FM_IRM02
        Assert.IsTrue(f.Visible)
        ' ソート順Ｄ 4: by 受取人名ソートカナ
        Assert.AreEqual({2, 4, 3, 1}, Ids(f))
        Dim g As DataGridView = f.odbg_Meisai_M2
        ' Row 1 is detail 4: 訂正 手作業, 振込日 10/20, the amount formatted as 7,000円, and 受取人番号１
        ' 0000000444 expected as 444.
        Assert.AreEqual({"手作業", "10/20", "7,000円", "444"}, {g.Rows(1).Cells("訂正").Value, Trim(g.Rows(1).Cells("振込").Value), g.Rows(1).Cells("振込金").FormattedValue, g.Rows(1).Cells("受取１").Value})
        ' The account labels come from the header: branch 397, its kana name, 預金種目 9 as 別段, 口座番号
        ' and 依頼人コード.
        Assert.AreEqual({"397", "ｺｳｼﾞﾏﾁ", "別段", "0001234", "1234567890"}, {f.Label5_1.Text, f.Label6.Text, f.olbl_OutKamoku.Text, f.Label7.Text, f.Label14.Text})
        ' The detail labels follow the first row, ｱｵｷ (detail 2), which is selected when the list
        ' opens.
        Assert.AreEqual({"ｱｵｷ ｼﾞﾛｳ", "25,000", "再振込"}, {f.olbl_UketoriKN.Text, f.olbl_FurikomiGaku.Text, f.Label3.Text})

        ' another row shows its details; 振込不能情報 goes back to the account list
        Pick(g, 3)
        Assert.AreEqual("ﾔﾏﾀﾞ ﾊﾅｺ", f.olbl_UketoriKN.Text)
        ' ocmd_GamenStatus_0 disposes FM_IRM02 and makes FM_IRM01 visible again.
        f.ocmd_GamenStatus_0.PerformClick()
        Application.DoEvents()
        Assert.IsTrue(f.IsDisposed)
        Assert.IsTrue(m1.Visible)
    End Sub

    <Test>
    Public Sub DeleteRemovesTheSelectedDetailAndRecountsTheHeader()
        Dim f As FM_IRM02 = OpenList()
        ' Row 0 is detail 1, the 保留 one. Since every question is answered Yes, 4015 is asked once
        ' and the row is deleted.
        Pick(f.odbg_Meisai_M2, 0)
        f.ocsc_ToolButton_1.PerformClick()

        Assert.AreEqual({4015}, MessageService.Shown.ToArray())
        Assert.AreEqual(0, Count("総振らくらくデータ WHERE DATA_ID = 1"))
        Dim h As DataRow = Sql("らくらく", "SELECT 再振込件数, 組戻し件数, 手作業件数, 保留件数, 合計件数 FROM 総振らくらくヘッダ").Rows(0)
        ' The header is recounted from the three remaining details: 再振込 2 (details 2 and 3), 手作業 1
        ' (detail 4), 保留 0, 合計 3.
        Assert.AreEqual({2L, 0L, 1L, 0L, 3L}, h.ItemArray)
        ' The grid is reloaded without the deleted row.
        Assert.AreEqual({2, 3, 4}, Ids(f))
    End Sub

    <Test>
    Public Sub DeleteRefusesASentOrManualDetailAndANo()
        ' Marks detail 2 送信済, so deleting it is refused.
        Sql("らくらく", "UPDATE 総振らくらくデータ SET 送信状態 = 3 WHERE DATA_ID = 2")
        ' Only the delete question 4015 gets No; the refusals are notices answered Ok.
        MessageService.TestAnswer = Function(n) If(n = 4015, MsgBoxResult.No, MsgBoxResult.Ok)
        Dim f As FM_IRM02 = OpenList()
        ' Row 1 (detail 2, sent) is tried through the menu; row 3 (detail 4, 手作業) and row 2
        ' (detail 3, free) through the tool button. Only the last one reaches the question.
        Pick(f.odbg_Meisai_M2, 1)
        f.m_M2_Delete.PerformClick()
        Pick(f.odbg_Meisai_M2, 3)
        f.ocsc_ToolButton_1.PerformClick()
        Pick(f.odbg_Meisai_M2, 2)
        f.ocsc_ToolButton_1.PerformClick()

        ' 送信済 → 2089, 手作業 → 2252, 4015 answered No
        Assert.AreEqual({2089, 2252, 4015}, MessageService.Shown.ToArray())
        ' Neither a refusal nor a No deletes anything.
        Assert.AreEqual(4, Count("総振らくらくデータ"))
    End Sub

    <Test>
    Public Sub SearchFindsTheFirstNextAndPreviousPayee()
        Dim f As FM_IRM02 = OpenList()
        Dim found As New List(Of Integer)
        ' The handler is registered before the click that opens FMZ_0006, so it is in place when
        ' the dialog appears. It records the selected DATA_ID after each of buttons 0, 1 and 2:
        ' the first, next and previous searches.
        WhenShown(Of FMZ_0006)(Sub(d)
                                   d.ocbo_jyoken.SelectedIndex = 0
                                   d.otxt_Pattern.Text = "ｱ"
                                   For Each b As Button In {d.ocsc_ToolButton_0, d.ocsc_ToolButton_1, d.ocsc_ToolButton_2}
                                       b.PerformClick()
                                       found.Add(SelectedId(f))
                                   Next
                                   ' Button 3 closes the dialog, which returns control to the
                                   ' click on FM_IRM02.
                                   d.ocsc_ToolButton_3.PerformClick()
                               End Sub)
        f.ocsc_ToolButton_2.PerformClick()

        ' 受取人名 starting ｱ: first ｱｵｷ (2), next ｱｻﾉ (4), previous ｱｵｷ; the list keeps it
        Assert.AreEqual({2, 4, 2}, found.ToArray())
        Assert.AreEqual(2, SelectedId(f))
        Assert.AreEqual("ｱｵｷ ｼﾞﾛｳ", f.olbl_UketoriKN.Text)
    End Sub

    <Test>
    Public Sub SearchForANameWithAQuoteFindsNoneAndKeepsTheRow()
        Dim f As FM_IRM02 = OpenList()
        Dim before As Integer = SelectedId(f)
        WhenShown(Of FMZ_0006)(Sub(d)
                                   d.ocbo_jyoken.SelectedIndex = 0
                                   ' The pattern holds a quote; the search reports no match (7112)
                                   ' instead of failing.
                                   d.otxt_Pattern.Text = "ｱ'"
                                   d.ocsc_ToolButton_0.PerformClick()
                                   d.ocsc_ToolButton_3.PerformClick()
                               End Sub)
        f.ocsc_ToolButton_2.PerformClick()

        Assert.AreEqual({7112}, MessageService.Shown.ToArray())
        ' The row selected before the search stays selected.
        Assert.AreEqual(before, SelectedId(f))
    End Sub

    <Test>
    Public Sub SortIsSavedInTheHeaderAndShownAgain()
        Dim f As FM_IRM02 = OpenList()
        WhenShown(Of FMZ_0005)(Sub(d)
                                   ' Index 8 of the dialog's first list box; AcceptButton applies
                                   ' it.
                                   d.Controls.OfType(Of ListBox)().First().SelectedIndex = 8
                                   d.AcceptButton.PerformClick()
                               End Sub)
        f.ocsc_ToolButton_3.PerformClick()

        ' 8: by 当初会社コード
        Assert.AreEqual(8L, Sql("らくらく", "SELECT ソート順Ｄ FROM 総振らくらくヘッダ").Rows(0)(0))
        ' Company codes 1000…, 2000…, 3000… and 4000… belong to details 2, 3, 1 and 4.
        Assert.AreEqual({2, 3, 1, 4}, Ids(f))
        ' Disposing the default instance makes My.Forms build a new one, so the reopened list must
        ' take its order from the saved header.
        f.Dispose()
        Assert.AreEqual({2, 3, 1, 4}, Ids(OpenList()))
    End Sub

    <Test>
    Public Sub ExtractMakesASendFileOfTheSelectedDetails()
        Dim f As FM_IRM02 = OpenList()
        ' Rows 1 and 2 are details 2 and 3, both 再振込, with 25,000 and 3,000.
        Pick(f.odbg_Meisai_M2, 1, 2)
        WhenShown(Of FM_IRS06)(Sub(d)
                                   ' Month 12, day 31 and a file description, then OK.
                                   d.otxt_ShiteiM.Text = "12"
                                   d.otxt_ShiteiD.Text = "31"
                                   d.otxt_FurikomiNaiyo.Text = "ﾃｽﾄ"
                                   d.ocsc_ToolButton_0.PerformClick()
                               End Sub)
        f.ocsc_ToolButton_4.PerformClick()

        Dim h As DataTable = Sql("らくらく", "SELECT 送信HEAD_ID, HEAD_ID, 送信状態, 送信件数, 合計金額, ファイル内容, 依頼人コード FROM 総振らくらく送信ヘッダ")
        Assert.AreEqual(1, h.Rows.Count)
        ' Skip(1) passes over the generated 送信HEAD_ID. The rest is 送信状態 1, two details, 25,000 +
        ' 3,000 = 28,000, and the requester copied from the account.
        Assert.AreEqual({1L, 1L, 2L, 28000L, "ﾃｽﾄ", "1234567890"}, h.Rows(0).ItemArray.Skip(1).ToArray())
        Assert.AreEqual(2, Count("総振らくらくデータ WHERE 送信HEAD_ID = " & CStr(h.Rows(0)(0)) & " AND 送信状態 = 1 AND DATA_ID IN (2, 3)"))
        ' The two unselected details stay outside any send file.
        Assert.AreEqual(2, Count("総振らくらくデータ WHERE 送信HEAD_ID = 0 AND 送信状態 = 0"))
        ' The grid's 状態 column now reads 確認待ち for the extracted rows.
        Assert.AreEqual({"", "確認待ち", "確認待ち", ""}, f.odbg_Meisai_M2.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("状態").Value).ToArray())
        Assert.IsTrue(f.ocsc_ToolButton_5.Visible)
    End Sub

    <Test>
    Public Sub ExtractCancelledWithAnUnfinishedDateKeepsTheEntryOpen()
        Dim f As FM_IRM02 = OpenList()
        Pick(f.odbg_Meisai_M2, 1, 2)
        Dim keptOpen As Boolean
        WhenShown(Of FM_IRS06)(Sub(d)
                                   ' The day is left empty, so the entry is unfinished.
                                   d.otxt_ShiteiM.Text = "12"
                                   d.otxt_FurikomiNaiyo.Text = "ﾃｽﾄ"
                                   ' 取消, Yes to saving: the day is missing, so the entry stays for the user to finish
                                   d.ocsc_ToolButton_1.PerformClick()
                                   keptOpen = Not d.IsDisposed
                                   ' Filling in the day lets OK create the send file, with the
                                   ' description typed before the cancel.
                                   d.otxt_ShiteiD.Text = "31"
                                   d.ocsc_ToolButton_0.PerformClick()
                               End Sub)
        f.ocsc_ToolButton_4.PerformClick()

        Assert.IsTrue(keptOpen)
        ' 4107 is the save question raised by 取消, answered Yes by the setup's default.
        Assert.AreEqual(4107, MessageService.Shown(0))
        Assert.AreEqual("ﾃｽﾄ", Sql("らくらく", "SELECT ファイル内容 FROM 総振らくらく送信ヘッダ").Rows(0)(0))
    End Sub

    <Test>
    Public Sub ExtractRefusesADetailOnHold()
        Dim f As FM_IRM02 = OpenList()
        ' Set only if FM_IRS06 appears; the refusal must come before that.
        Dim shown As Boolean = False
        WhenShown(Of FM_IRS06)(Sub(d)
                                   shown = True
                                   d.ocsc_ToolButton_1.PerformClick()
                               End Sub)
        ' Rows 0 and 1 are detail 1 (保留) and detail 2. The 保留 detail refuses the whole extraction
        ' with 2092.
        Pick(f.odbg_Meisai_M2, 0, 1)
        f.ocsc_ToolButton_4.PerformClick()

        Assert.AreEqual({2092}, MessageService.Shown.ToArray())
        Assert.IsFalse(shown)
        ' Neither a send header nor any change to a detail state is written.
        Assert.AreEqual(0, Count("総振らくらく送信ヘッダ"))
        Assert.AreEqual(4, Count("総振らくらくデータ WHERE 送信状態 = 0"))
    End Sub

    <Test>
    Public Sub SendDataListShowsAFileWhoseAccountTypeHasNoName()
        ' A send header with 預金種目 3. The list is expected to show its 科目 label empty while the
        ' branch and account still show.
        Sql("らくらく", "INSERT INTO 総振らくらく送信ヘッダ (送信HEAD_ID, HEAD_ID, 送信状態, 仕向支店コード, 仕向支店名カナ, 預金種目, 口座番号, 取組日, 作成日, 送信件数, 合計金額) VALUES (10, 1, 1, '397', 'ｺｳｼﾞﾏﾁ', 3, '0001234', @p0, @p0, 1, 25000)", #1/10/2025#)
        Dim f As FM_IRM02 = OpenList()
        Dim shown As String() = Nothing
        WhenShown(Of FM_IRS07)(Sub(d)
                                   ' Row 0 is the inserted send file; button 3 closes the list.
                                   Pick(d.odbg_SendData, 0)
                                   shown = {d.olbl_BranchCD.Text, d.olbl_Kamoku.Text, d.olbl_KouzaNo.Text}
                                   d.ocsc_ToolButton_3.PerformClick()
                               End Sub)
        f.ocsc_ToolButton_5.PerformClick()

        Assert.AreEqual({"397", "", "0001234"}, shown)
    End Sub

    <Test>
    Public Sub SendDataListDeletesASentFileAndReleasesAnother()
        ' 10: 確認待ち with detail 2; 11: 送信済 with detail 3 (listed first, newest 取組日)
        Dim ins As String = "INSERT INTO 総振らくらく送信ヘッダ (送信HEAD_ID, HEAD_ID, 送信状態, 仕向支店コード, 仕向支店名カナ, 預金種目, 口座番号, 取組日, 作成日, 送信件数, 合計金額) VALUES (@p0, 1, @p1, '397', 'ｺｳｼﾞﾏﾁ', 9, '0001234', @p2, @p2, 1, @p3)"
        ' State 1 is 確認待ち and state 3 is 送信済. Each file gets one detail, linked through that
        ' detail's 送信HEAD_ID.
        Sql("らくらく", ins, 10, 1, #1/10/2025#, 25000)
        Sql("らくらく", ins, 11, 3, #1/20/2025#, 3000)
        Sql("らくらく", "UPDATE 総振らくらくデータ SET 送信HEAD_ID = 10, 送信状態 = 1 WHERE DATA_ID = 2")
        Sql("らくらく", "UPDATE 総振らくらくデータ SET 送信HEAD_ID = 11, 送信状態 = 3 WHERE DATA_ID = 3")
        Dim f As FM_IRM02 = OpenList()
        Dim payees As String = Nothing
        Dim buttons As New List(Of Boolean)
        WhenShown(Of FM_IRS07)(Sub(d)
                                   ' Row 0 is send file 11 (newest 取組日). The visibility of buttons
                                   ' 0 and 2 is recorded for it, and again later for file 10.
                                   Pick(d.odbg_SendData, 0)
                                   buttons.AddRange({d.ocsc_ToolButton_0.Visible, d.ocsc_ToolButton_2.Visible})
                                   ' Registered before button 1 opens FM_IRS08. That screen lists
                                   ' the payees of the picked file and is closed with its button
                                   ' 0.
                                   WhenShown(Of FM_IRS08)(Sub(d8)
                                                              payees = CStr(d8.odbg_Meisai_M23.Rows(0).Cells("受取人名カナ").Value) & "/" & d8.odbg_Meisai_M23.Rows.Count
                                                              d8.ocsc_ToolButton_0.PerformClick()
                                                          End Sub)
                                   d.ocsc_ToolButton_1.PerformClick()
                                   ' Button 2 deletes file 11 after 4054, answered Yes. Row 0 is
                                   ' then file 10, which button 0 releases after 4053.
                                   d.ocsc_ToolButton_2.PerformClick()
                                   Pick(d.odbg_SendData, 0)
                                   buttons.AddRange({d.ocsc_ToolButton_0.Visible, d.ocsc_ToolButton_2.Visible})
                                   d.ocsc_ToolButton_0.PerformClick()
                                   d.ocsc_ToolButton_3.PerformClick()
                               End Sub)
        f.ocsc_ToolButton_5.PerformClick()

        ' 送信済: delete only (its detail goes too); 確認待ち: release only (its detail is free again)
        Assert.AreEqual({False, True, True, False}, buttons.ToArray())
        Assert.AreEqual("ｶﾜｲ ﾀﾛｳ/1", payees)
        Assert.AreEqual({4054, 4053}, MessageService.Shown.ToArray())
        Assert.AreEqual(0, Count("総振らくらく送信ヘッダ"))
        Assert.AreEqual(0, Count("総振らくらくデータ WHERE DATA_ID = 3"))
        Assert.AreEqual(1, Count("総振らくらくデータ WHERE DATA_ID = 2 AND 送信HEAD_ID = 0 AND 送信状態 = 0"))
        ' Detail 3 went with its file, so the main list keeps details 1, 2 and 4. FM_IRM02 is
        ' enabled again with one selected row.
        Assert.AreEqual({1, 2, 4}, Ids(f))
        Assert.IsTrue(f.Enabled AndAlso f.odbg_Meisai_M2.SelectedRows.Count = 1)
    End Sub

    ' one day of the balance reconciliation: 入金 -5,000 and 出金 5,000 差額 (they cancel), 残高 0; its withdrawal row is detail 4
    Private Shared Sub AddReconciliationDay(ByVal depositDifference As Decimal)
        ' Three 総振残高照合 rows for one day, with 金額種類コード 1, 2 and 3. The 入金 差額 is the argument and
        ' the 出金 差額 is 5,000: with -5,000 they sum to 0, with -3,000 to 2,000.
        Dim ins As String = "INSERT INTO 総振残高照合 (HEAD_ID, 日付, 金額種類コード, 金額種類, ＰＣ件数, ＰＣ残高, 銀行残高, 差額) VALUES (1, @p0, @p1, @p2, 1, 0, 0, @p3)"
        Sql("らくらく", ins, #1/10/2025#, 1, "入金金額", depositDifference)
        Sql("らくらく", ins, #1/10/2025#, 2, "出金金額", 5000)
        Sql("らくらく", ins, #1/10/2025#, 3, "残高", 0)
        ' The withdrawal rows: the dated one points at DATA_ID 4, and a 合計 row with シーケンス番号 99
        ' points at none.
        ins = "INSERT INTO 総振出金照合 (HEAD_ID, 日付, 表示用日付, シーケンス番号, ＰＣ件数, ＰＣ出金金額, 銀行出金金額, 差額, DATA_ID, 送信HEAD_ID) VALUES (1, @p0, @p1, @p2, 1, 7000, 7000, 0, @p3, 0)"
        Sql("らくらく", ins, #1/10/2025#, "2025/01/10", 1, 4)
        Sql("らくらく", ins, #1/10/2025#, "合計", 99, 0)
    End Sub

    ' FM_IRS09: the first day chosen, 削除, then 閉じる
    Private Shared Sub DeleteFirstDay(d As FM_IRS09)
        ' Row 0 of odbg_Zan; button 0 deletes it and button 3 closes the screen.
        Pick(d.odbg_Zan, 0)
        d.ocsc_ToolButton_0.PerformClick()
        d.ocsc_ToolButton_3.PerformClick()
    End Sub

    <Test>
    Public Sub BalanceReconciliationDeletesOneDay()
        AddReconciliationDay(-5000)
        Dim f As FM_IRM02 = OpenList()
        WhenShown(Of FM_IRS09)(AddressOf DeleteFirstDay)
        f.ocsc_ToolButton_6.PerformClick()

        ' 4057 is the delete question, answered Yes.
        Assert.AreEqual({4057}, MessageService.Shown.ToArray())
        ' The day's balance rows and its withdrawal rows, the 合計 row included, all go.
        Assert.AreEqual(0, Count("総振残高照合"))
        Assert.AreEqual(0, Count("総振出金照合"))
        ' The deletion is written to the history log as FM_IRS09 with 230 and 0.
        Assert.IsTrue(File.ReadAllText(Path.Combine(Folder, "TraceLog", "RirekiJoho.txt")).Contains("FM_IRS09" & vbTab & "230" & vbTab & "0"))
    End Sub

    <Test>
    Public Sub BalanceReconciliationKeepsADayWhoseDifferencesDoNotCancel()
        AddReconciliationDay(-3000)
        Dim f As FM_IRM02 = OpenList()
        WhenShown(Of FM_IRS09)(AddressOf DeleteFirstDay)
        f.m_M2_Zandaka.PerformClick()

        ' 2084 refuses the delete because -3,000 and 5,000 leave 2,000; all five rows stay.
        Assert.AreEqual({2084}, MessageService.Shown.ToArray())
        Assert.AreEqual(3, Count("総振残高照合"))
        Assert.AreEqual(2, Count("総振出金照合"))
    End Sub

    <Test>
    Public Sub WithdrawalReconciliationShowsTheDetailOfARow()
        AddReconciliationDay(-5000)
        Dim f As FM_IRM02 = OpenList()
        Dim payees As String = Nothing
        ' FM_IRS09's button 2 opens FM_IRS10. There, row 0 is the dated withdrawal row, and button
        ' 0 opens FM_IRS08 for its detail. Button 2 then closes FM_IRS10 and button 3 closes
        ' FM_IRS09.
        WhenShown(Of FM_IRS09)(Sub(d)
                                   WhenShown(Of FM_IRS10)(Sub(d10)
                                                              Pick(d10.odbg_Syogo, 0)
                                                              WhenShown(Of FM_IRS08)(Sub(d8)
                                                                                         payees = CStr(d8.odbg_Meisai_M23.Rows(0).Cells("受取人名カナ").Value) & "/" & d8.odbg_Meisai_M23.Rows.Count
                                                                                         d8.ocsc_ToolButton_0.PerformClick()
                                                                                     End Sub)
                                                              d10.ocsc_ToolButton_0.PerformClick()
                                                              d10.ocsc_ToolButton_2.PerformClick()
                                                          End Sub)
                                   d.ocsc_ToolButton_2.PerformClick()
                                   d.ocsc_ToolButton_3.PerformClick()
                               End Sub)
        f.ocsc_ToolButton_6.PerformClick()

        ' the withdrawal row of detail 4 (手作業) shows that detail
        Assert.AreEqual("ｱｻﾉ ｲﾁﾛｳ/1", payees)
        ' FM_IRM02 is enabled again once the nested screens have closed.
        Assert.IsTrue(f.Enabled)
    End Sub

    <Test>
    Public Sub ClosingTheWindowIsRefused()
        Dim f As FM_IRM02 = OpenList()
        ' Close raises the close request, which the form cancels after showing 3000.
        f.Close()
        Application.DoEvents()

        Assert.AreEqual({3000}, MessageService.Shown.ToArray())
        Assert.IsFalse(f.IsDisposed)
        Assert.IsTrue(f.Visible)
    End Sub
End Class
