Imports Fbw_IRKRK
Imports PCBank.FBWCommon

' 振込不能明細訂正 (FM_IRM03): correct one detail and save, delete a detail, search from the screen, and the
' checks a save rests on. The screen is opened as FM_IRM02 opens it: its default instance, on vgs_FileNO
' (the account) and vgs_SerialNO (the detail).
<TestFixture>
Public Class CorrectionTests
    Private Const cs_Detail As String = "INSERT INTO 総振らくらくデータ (DATA_ID, HEAD_ID, 取消区分, 振込不能事由, 訂正方法, 訂正方法表示文言, " &
        "当初会社コード, 当初振込日, 当初受取人名カナ, 当初被仕向銀行コード, 当初被仕向銀行名カナ, 当初被仕向支店コード, 当初被仕向支店名カナ, 当初預金種目, 当初口座番号, " &
        "被仕向銀行コード, 被仕向銀行名カナ, 被仕向支店コード, 被仕向支店名カナ, 預金種目, 口座番号, 受取人名カナ, 受取人名ソートカナ, 振込金額, 受取人番号１, 受取人番号２, 送信HEAD_ID, 送信状態) " &
        "VALUES (@p0, 1, 0, 1, 4, '保留', '1234567890', '2024-03-01 00:00:00', @p1, '0005', 'ﾐﾂﾋﾞｼ', '001', 'ﾎﾝﾃﾝ', 1, '7654321', " &
        "'0005', 'ﾐﾂﾋﾞｼ', '001', 'ﾎﾝﾃﾝ', 1, '7654321', @p1, @p1, @p2, '0000000001', '0000000002', 0, 0)"

    ''' <summary>An account (HEAD_ID 1) of the given type with the given details (name, amount), the bank master.</summary>
    Private Shared Function Open(ByVal kamoku As Integer, ByVal serialNo As Integer, ParamArray ByVal details() As Object) As FM_IRM03
        NewDatabases()
        ' 保留件数 and 合計件数 both equal details.Length \ 2, because details come as (name, amount)
        ' pairs; four values give two details.
        Sql("らくらく", "INSERT INTO 総振らくらくヘッダ (HEAD_ID, 依頼人コード, 仕向銀行コード, 仕向支店コード, 仕向支店名カナ, 預金種目, 口座番号, 保留件数, 合計件数, ソート順Ｄ) VALUES (1, '1234567890', '0009', '397', 'ｺｳｼﾞﾏﾁ', @p0, '0001234', @p1, @p1, 0)", kamoku, details.Length \ 2)
        For i As Integer = 0 To details.Length - 1 Step 2
            ' DATA_IDs run 1, 2, … in the order the pairs are given.
            Sql("らくらく", cs_Detail, i \ 2 + 1, details(i), details(i + 1))
        Next
        ' Bank master rows for the header's bank 0009 and the details' bank 0005, used by the bank
        ' search and name lookups.
        Sql("金融機関", "INSERT INTO 銀行TBL VALUES ('0009', 'ﾐﾂｲｽﾐﾄﾓ', '三井住友', '1'), ('0005', 'ﾐﾂﾋﾞｼ', '三菱', '1')")
        Sql("金融機関", "INSERT INTO 支店TBL VALUES ('0009', '397', 'ｺｳｼﾞﾏﾁ', '麹町', NULL), ('0005', '001', 'ﾎﾝﾃﾝ', '本店', NULL)")
        StartProgram()
        ' Only message 4015 is answered Yes; every other message gets Ok.
        MessageService.TestAnswer = Function(n) If(n = 4015, MsgBoxResult.Yes, MsgBoxResult.Ok)
        cdz_IRM.vgs_FileNO = 1
        cdz_IRM.vgs_SerialNO = serialNo
        ' This is the default instance, opened as FM_IRM02 opens it; vgs_FileNO and vgs_SerialNO
        ' are set before Show.
        Dim f As FM_IRM03 = Global.Fbw_IRKRK.My.MyProject.Forms.FM_IRM03
        f.Show()
        Application.DoEvents()
        ' Cleared after loading, so each test asserts only the messages from its own steps.
        MessageService.Shown.Clear()
        Return f
    End Function

    Private Shared Sub Click(ByVal d As Form, ByVal text As String)
        ' Clicks a dialog's button by its caption; First throws if no button carries that text.
        d.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Sub

    Private Shared Function Row(ByVal dataId As Integer) As DataRow
        Dim t As DataTable = Sql("らくらく", "SELECT * FROM 総振らくらくデータ WHERE DATA_ID = @p0", dataId)
        ' Returns Nothing when the detail has been deleted.
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0))
    End Function

    Private Shared Function Counts() As Object()
        ' The values come in the order 再振込, 組戻し, 手作業, 保留, 合計件数 from the single header.
        Return Sql("らくらく", "SELECT 再振込件数, 組戻し件数, 手作業件数, 保留件数, 合計件数 FROM 総振らくらくヘッダ").Rows(0).ItemArray
    End Function

    <TearDown>
    Public Sub TearDown()
        CloseScreens()
        ' The default instance is dropped so that the next Open builds a new form on the new
        ' databases.
        Global.Fbw_IRKRK.My.MyProject.Forms.FM_IRM03 = Nothing
    End Sub

    <Test>
    Public Sub ReTransferWithBankSearchSavesTheDetailAndRecountsTheAccount()
        Dim f As FM_IRM03 = Open(1, 1, "ﾔﾏﾀﾞ ﾀﾛｳ", 50000)
        ' Index 0 is 再振込 (1), index 1 is 組戻し (2) and index 2 is 手作業 (3), as the saved rows in
        ' these tests show.
        f.ocbo_Teisei.SelectedIndex = 0
        WhenShown(Of FMZ_0007)(Sub(d)
                                   d.Controls.OfType(Of TextBox)().First().Text = "0009"
                                   Click(d, "決定")
                               End Sub)
        ' Tool button 9 opens FMZ_0007, which the handler fills with 0009 and closes with 決定;
        ' branch 397 then comes with it.
        f.ocsc_ToolButton_9.PerformClick()
        f.otxt_UketoriKN.Text = "ﾔﾏﾀﾞ ｼﾞﾛｳ"
        ' Saved as 0000123, because the account is zero-filled to seven digits.
        f.otxt_InKozaNo.Text = "123"
        f.ocsc_ToolButton_0.PerformClick()

        Dim r As DataRow = Row(1)
        Assert.AreEqual(New Object() {1L, "再振込", "ﾔﾏﾀﾞ ｼﾞﾛｳ", "0009", "ﾐﾂｲｽﾐﾄﾓ", "397", "ｺｳｼﾞﾏﾁ", "0000123"},
                        {r("訂正方法"), r("訂正方法表示文言"), r("受取人名カナ"), r("被仕向銀行コード"), r("被仕向銀行名カナ"), r("被仕向支店コード"), r("被仕向支店名カナ"), r("口座番号")})
        Assert.IsTrue(IsDBNull(r("振込日")))
        ' The detail moves from 保留 to 再振込, and no message is shown.
        Assert.AreEqual({1L, 0L, 0L, 0L, 1L}, Counts())
        Assert.IsEmpty(MessageService.Shown)
    End Sub

    <Test>
    Public Sub NameWithABracketedPrefixSortsByTheNameAfterIt()
        Dim f As FM_IRM03 = Open(1, 1, "ﾔﾏﾀﾞ ﾀﾛｳ", 50000)
        f.otxt_UketoriKN.Text = "(ｶ)ﾀﾅｶｼｮｳｼﾞ"
        f.ocsc_ToolButton_0.PerformClick()

        ' The sort kana drops the bracketed prefix (ｶ).
        Assert.AreEqual({"(ｶ)ﾀﾅｶｼｮｳｼﾞ", "ﾀﾅｶｼｮｳｼﾞ"}, {Row(1)("受取人名カナ"), Row(1)("受取人名ソートカナ")})
    End Sub

    <Test>
    Public Sub RecallWithAccountPickerTakesThePickedAccount()
        Dim f As FM_IRM03 = Open(1, 1, "ﾔﾏﾀﾞ ﾀﾛｳ", 50000)
        ' This is the one account FMZ_0003 can offer, of type 2; 選択 takes it.
        Sql("MSWIN", "INSERT INTO 口座名義TBL (銀行コード, 銀行名カナ, 支店コード, 支店名カナ, 預金種目, 口座番号, 口座名義カナ) VALUES ('0009', 'ﾐﾂｲｽﾐﾄﾓ', '397', 'ｺｳｼﾞﾏﾁ', 2, '7777777', 'ｶ)ﾄﾘﾋｷｻｷ')")
        f.ocbo_Teisei.SelectedIndex = 1
        WhenShown(Of FMZ_0003)(Sub(d) Click(d, "選択"))
        f.ocmd_Koza.PerformClick()
        f.ocsc_ToolButton_0.PerformClick()

        Dim r As DataRow = Row(1)
        Assert.AreEqual(New Object() {2L, "組戻し", "ｶ)ﾄﾘﾋｷｻｷ", "0009", "397", 2L, "7777777"},
                        {r("訂正方法"), r("訂正方法表示文言"), r("受取人名カナ"), r("被仕向銀行コード"), r("被仕向支店コード"), r("預金種目"), r("口座番号")})
        Assert.AreEqual({0L, 1L, 0L, 0L, 1L}, Counts())
    End Sub

    <Test>
    Public Sub ManualOnBetsudanAccountWritesTheReconciliation()
        ' A 預金種目 9 account.
        Dim f As FM_IRM03 = Open(9, 1, "ﾔﾏﾀﾞ ﾀﾛｳ", 30000)
        f.ocbo_Teisei.SelectedIndex = 2
        WhenShown(Of FMZ_0002)(Sub(d)
                                   d.Controls.OfType(Of MonthCalendar)().First().SetDate(#3/5/2024#)
                                   Click(d, "決定")
                               End Sub)
        ' Tool button 8 opens FMZ_0002, where the handler sets 3/5/2024.
        f.ocsc_ToolButton_8.PerformClick()
        f.ocsc_ToolButton_0.PerformClick()

        Dim r As DataRow = Row(1)
        Assert.AreEqual(New Object() {3L, "手作業", #3/5/2024#}, {r("訂正方法"), r("訂正方法表示文言"), r("振込日")})
        Assert.AreEqual({0L, 0L, 1L, 0L, 1L}, Counts())
        ' the withdrawal of this detail on the manual date, in both reconciliation tables
        Dim w As DataTable = Sql("らくらく", "SELECT ＰＣ件数, ＰＣ出金金額 FROM 総振出金照合 WHERE DATA_ID = 1 AND 日付 = '2024-03-05 00:00:00'")
        Assert.AreEqual({1L, 30000L}, w.Rows(0).ItemArray)
        Dim z As DataTable = Sql("らくらく", "SELECT ＰＣ件数, ＰＣ残高 FROM 総振残高照合 WHERE HEAD_ID = 1 AND 日付 = '2024-03-05 00:00:00' AND 金額種類コード = 2")
        ' The balance row of kind 2 holds the detail as -30000.
        Assert.AreEqual({1L, -30000L}, z.Rows(0).ItemArray)

        ' back to 再振込 while the day's bank balance is not known (Null): the manual day's rows go
        Sql("らくらく", "UPDATE 総振残高照合 SET 銀行残高 = NULL WHERE 金額種類コード = 1")
        f.ocbo_Teisei.SelectedIndex = 0
        f.ocsc_ToolButton_0.PerformClick()
        Assert.AreEqual(1L, Row(1)("訂正方法"))
        ' With the bank balance unknown, every 03/05 row other than kind 0 is removed.
        Assert.AreEqual(0, Sql("らくらく", "SELECT * FROM 総振残高照合 WHERE 日付 = '2024-03-05 00:00:00' AND 金額種類コード <> 0").Rows.Count)
    End Sub

    <Test>
    Public Sub DeleteRemovesTheDetailAndShowsTheNextOne()
        Dim f As FM_IRM03 = Open(1, 2, "ﾔﾏﾀﾞ ﾀﾛｳ", 50000, "ｽｽﾞｷ ﾊﾅｺ", 30000)
        ' Deletes detail 2 after message 4015, which is answered Yes.
        f.ocsc_ToolButton_2.PerformClick()

        Assert.AreEqual({4015}, MessageService.Shown)
        Assert.IsNull(Row(2))
        ' Only detail 1 is left and still 保留, so 保留 and 合計 are both 1 and the screen moves to
        ' serial 1.
        Assert.AreEqual({0L, 0L, 0L, 1L, 1L}, Counts())
        Assert.AreEqual("ﾔﾏﾀﾞ ﾀﾛｳ", f.otxt_UketoriKN.Text)
        Assert.AreEqual(1, cdz_IRM.vgs_SerialNO)
    End Sub

    <Test>
    Public Sub SearchShowsTheFoundDetail()
        Dim f As FM_IRM03 = Open(1, 1, "ﾔﾏﾀﾞ ﾀﾛｳ", 50000, "ｽｽﾞｷ ﾊﾅｺ", 30000)
        ' The handler searches by the first condition for ｽｽﾞｷ with tool button 0, then clicks
        ' tool button 3.
        WhenShown(Of FMZ_0006)(Sub(d)
                                   d.ocbo_jyoken.SelectedIndex = 0
                                   d.otxt_Pattern.Text = "ｽｽﾞｷ"
                                   d.ocsc_ToolButton_0.PerformClick()
                                   d.ocsc_ToolButton_3.PerformClick()
                               End Sub)
        f.ocsc_ToolButton_3.PerformClick()

        Assert.AreEqual("ｽｽﾞｷ ﾊﾅｺ", f.otxt_UketoriKN.Text)
        Assert.AreEqual(2, cdz_IRM.vgs_SerialNO)
        Assert.IsTrue(f.Enabled, "the screen takes input again after the search dialog")
    End Sub

    <Test>
    Public Sub MalformedBankCodeIsRefusedAndNothingIsWritten()
        Dim f As FM_IRM03 = Open(1, 1, "ﾔﾏﾀﾞ ﾀﾛｳ", 50000)
        f.ocbo_Teisei.SelectedIndex = 0
        ' A letter inside the bank code.
        f.otxt_BankCD.Text = "00A9"
        f.ocsc_ToolButton_0.PerformClick()

        ' Only 7065 is shown, and the row keeps 訂正方法 4 and bank 0005.
        Assert.AreEqual({7065}, MessageService.Shown)
        Assert.AreEqual(New Object() {4L, "0005"}, {Row(1)("訂正方法"), Row(1)("被仕向銀行コード")})
    End Sub

    <Test>
    Public Sub BlankPayeeNameIsRefusedAndNothingIsWritten()
        Dim f As FM_IRM03 = Open(1, 1, "ﾔﾏﾀﾞ ﾀﾛｳ", 50000)
        f.ocbo_Teisei.SelectedIndex = 0
        f.otxt_UketoriKN.Text = ""
        f.ocsc_ToolButton_0.PerformClick()

        ' Only 7078 is shown, and the name stays as stored.
        Assert.AreEqual({7078}, MessageService.Shown)
        Assert.AreEqual(New Object() {4L, "ﾔﾏﾀﾞ ﾀﾛｳ"}, {Row(1)("訂正方法"), Row(1)("受取人名カナ")})
    End Sub
End Class
