Imports System.Text.RegularExpressions
Imports PCBank.FBWCommon
Imports Fbw_IRKRK

''' <summary>
''' 帳票：データベースに行を置き、各画面が呼ぶ cdz_IRM / cdz_GRM の印刷処理を呼んで（訂正前後A4 は一覧の印刷から）、
''' プリンタ（FBW_PRINT_DIR のファイル）に出た頁を読む。
''' </summary>
<TestFixture>
Public Class ReportTests
    ''' <summary>
    ''' Folder the print output goes to, replaced for each test in SetUp; Printed reads its files
    ''' and the preview test checks that it stays absent.
    ''' </summary>
    Private ms_Dir As String

    <SetUp>
    Public Sub SetUp()
        NewDatabases()
        ms_Dir = Path.Combine(Folder, "PRINT_TEST")
        ' The folder is deleted and not recreated, so its existence later means something was
        ' printed, and the file count covers only this test.
        If Directory.Exists(ms_Dir) Then Directory.Delete(ms_Dir, True)
        Environment.SetEnvironmentVariable("FBW_PRINT_DIR", ms_Dir)
        ' Every message box is answered Ok so no test blocks; Printed still fails if any message
        ' was shown.
        MessageService.TestAnswer = Function(n) MsgBoxResult.Ok
    End Sub

    <TearDown>
    Public Sub TearDown()
        ' Stops WhenShown's timers, clears the message answers and disposes the program's forms;
        ' it fails the test if a dialog action threw.
        CloseScreens()
        ' Cleared so later fixtures do not print into this fixture's folder.
        Environment.SetEnvironmentVariable("FBW_PRINT_DIR", Nothing)
    End Sub

    ''' <summary>依頼人ヘッダ１件（HEAD_ID 1、普通 0001234）と、その不能明細 n 件（振込金額 1,000円×行番号）。</summary>
    Private Shared Sub 不能明細(ByVal n As Integer, Optional ByVal 訂正方法 As Integer = 1, Optional ByVal 送信HEAD_ID As Integer = 0)
        ' The receipt time 4/16 7:08 and 不突合金額 1000 are what the reconciliation reports print as
        ' ZandakaTime " 4/16  7:08" and Futotugou 1,000円.
        Sql("らくらく", "INSERT INTO 総振らくらくヘッダ (HEAD_ID, 依頼人コード, 依頼人名カナ, 仕向銀行コード, 仕向銀行名カナ, 仕向支店コード, 仕向支店名カナ, 預金種目, 口座番号, 最新受信日時, 不突合金額, ソート順Ｄ) VALUES (1, '1234567890', 'ｶ)ﾃｽﾄ', '0009', 'ﾐﾂｲｽﾐﾄﾓ', '200', 'ﾎﾝﾃﾝ', 1, '0001234', @p0, 1000, 0)", #4/16/2024 7:08:00 AM#)
        ' With n = 0, only the header is written, which is what the reconciliation tests need.
        For i As Integer = 1 To n
            ' Row i is worth 1000*i, so n rows total 1000*n(n+1)/2, for example 30 rows give
            ' 465,000. Only row 1 keeps its original payee name ﾔﾏﾀﾞ, so the A4 test expects its
            ' after column to be blank.
            Sql("らくらく", "INSERT INTO 総振らくらくデータ (HEAD_ID, 取消区分, 訂正方法, 送信状態, 送信HEAD_ID, 当初受取人名カナ, 受取人名カナ, 当初被仕向銀行コード, 被仕向銀行コード, 当初口座番号, 口座番号, 振込金額, 当初振込日, 入金日, 振込日) VALUES (1, 0, @p0, 0, @p1, 'ﾔﾏﾀﾞ', @p2, '0001', '0001', '0000777', '0000777', @p3, @p4, @p4, @p4)",
                訂正方法, 送信HEAD_ID, If(i = 1, "ﾔﾏﾀﾞ", "ｽｽﾞｷ"), 1000 * i, #3/5/2024#)
        Next
    End Sub

    ''' <summary>
    ''' 印刷の no 番目（1 から）のファイルを頁に分け、どの頁にも「n/N 頁」、最終頁以外は perPage 行、最終頁だけに
    ''' 終了行があることを確かめて頁を返す。印刷は count 回、メッセージは出ていないこと。
    ''' </summary>
    Private Function Printed(ByVal rows As Integer, ByVal perPage As Integer, Optional ByVal no As Integer = 1, Optional ByVal count As Integer = 1) As String()
        ' Any message shown by the print path counts as a failure, even though SetUp answers them.
        CollectionAssert.IsEmpty(MessageService.Shown, "メッセージ")
        Assert.IsTrue(Directory.Exists(ms_Dir), "印刷されていない")
        ' Files are ordered by name, and no indexes into that order.
        Dim ws_Files As String() = Directory.GetFiles(ms_Dir).OrderBy(Function(f) f).ToArray()
        Assert.AreEqual(count, ws_Files.Length, "印刷の数")
        ' Splitting on "=== " leaves a preamble at index 0, which holds lines such as "# A4
        ' Landscape". Pages follow from index 1, so ws_Pages(i) is page i.
        Dim ws_Pages As String() = File.ReadAllText(ws_Files(no - 1)).Split(New String() {"=== "}, StringSplitOptions.None)
        ' Ceiling division. For example, 30 rows at 14 per page give (30+13)\14 = 3 pages.
        Dim wi_Total As Integer = (rows + perPage - 1) \ perPage
        Assert.AreEqual(wi_Total, ws_Pages.Length - 1, "頁数")
        For i As Integer = 1 To wi_Total
            StringAssert.Contains("olbl_PageCount=" & i & "/" & wi_Total & " 頁", ws_Pages(i))
            ' Detail rows are the lines starting "[Detail]". For 30 rows at 14 per page, the
            ' expected counts are 14, 14 and 2.
            Assert.AreEqual(Math.Min(perPage, rows - (i - 1) * perPage), Regex.Matches(ws_Pages(i), "^\[Detail\]", RegexOptions.Multiline).Count, "明細行数 " & i & "頁")
            Assert.AreEqual(i = wi_Total, ws_Pages(i).Contains("olbl_PrintEnd=＊＊＊ プリント終了 ＊＊＊"), "終了行 " & i & "頁")
        Next
        Return ws_Pages
    End Function

    <Test>
    Public Sub 訂正前後A4()
        不能明細(30)
        StartProgram()
        ' 一覧の印刷 → FM_IRS05（訂正前後、A4、再振込）で OK、もう一度印刷 → 取消。どちらのあとも一覧は使える。
        Dim m1 As New FM_IRM01
        m1.Show()
        Application.DoEvents()
        Dim wi_Shown As Integer = 0
        ' The timer fires inside FM_IRS05's modal loop. The first dialog gets option 1 checked and
        ' its OK button clicked.
        WhenShown(Of FM_IRS05)(Sub(d)
                                   wi_Shown += 1
                                   d.ochk_Kubun_1.Checked = True
                                   d.ocsc_ToolButton_0.PerformClick()
                               End Sub)
        m1.ocsc_ToolButton_2.PerformClick()
        Assert.IsTrue(m1.Enabled, "印刷のあとの一覧")
        ' The second dialog is cancelled. Printed(…, count 1) below shows that the cancel wrote no
        ' second file.
        WhenShown(Of FM_IRS05)(Sub(d)
                                   wi_Shown += 1
                                   d.ocsc_ToolButton_1.PerformClick()
                               End Sub)
        m1.ocsc_ToolButton_2.PerformClick()
        Assert.IsTrue(m1.Enabled, "取消のあとの一覧")
        Assert.AreEqual(2, wi_Shown, "印刷画面の表示")
        ' Called here as well as in TearDown, so a dialog action that threw fails the test before
        ' the page checks run.
        CloseScreens()
        ' 30 rows at 14 per page give 3 pages.
        Dim ws_Pages As String() = Printed(30, 14)
        StringAssert.Contains("# A4 Landscape", ws_Pages(0))
        StringAssert.Contains("otxt_GinkouCode=0009" & vbTab & "otxt_Ginkou=ﾐﾂｲｽﾐﾄﾓ", ws_Pages(1))
        StringAssert.Contains("otxt_Kamoku=普通" & vbTab & "otxt_KozaNum=0001234", ws_Pages(1))
        StringAssert.Contains("otxt_UketoriBefore=ﾔﾏﾀﾞ" & vbTab & "otxt_UketoriAfter=" & vbTab, ws_Pages(1))
        StringAssert.Contains("otxt_UketoriAfter=ｽｽﾞｷ", ws_Pages(1))
        StringAssert.Contains("otxt_FurikomiKin=1,000円", ws_Pages(1))
        StringAssert.Contains("otxt_FurikomiBi= 3/ 5", ws_Pages(1))
        StringAssert.Contains("otxt_KozaNumBefore=0000777" & vbTab & "otxt_KozaNumAfter=" & vbCrLf, ws_Pages(1))
        StringAssert.Contains("otxt_FurikomiKin=30,000円", ws_Pages(3))
        ' 1000 × (1+…+30) = 465,000.
        StringAssert.Contains("otxt_MeisaiKen=30件" & vbTab & "otxt_GoukeiKin=465,000円", ws_Pages(3))
    End Sub

    <Test>
    Public Sub 訂正前後B4()
        不能明細(18)
        StartProgram()
        ' With the last argument 1, the test expects B4 pages of 17 rows, so 18 rows give 2 pages.
        ' The preview test passes 0 and gets 14-row pages.
        cdz_IRM.pfss_IR1_Update(New Form, 1, " 総振らくらくデータ.DATA_ID", "", 1)
        Dim ws_Pages As String() = Printed(18, 17)
        StringAssert.Contains("# B4 Landscape", ws_Pages(0))
        StringAssert.Contains("olbl_Title=振込らくらく訂正＜総合振込＞振込不能明細データ　　（訂正前後）", ws_Pages(2))
        StringAssert.Contains("otxt_MeisaiKen=18件" & vbTab & "otxt_GoukeiKin=171,000円", ws_Pages(2))
    End Sub

    <Test>
    Public Sub 訂正前()
        不能明細(15)
        StartProgram()
        ' 15 rows at 14 per page give 2 pages, totalling 120,000.
        cdz_IRM.pfss_IR2_Update(New Form, 1, " 総振らくらくデータ.DATA_ID", "")
        Dim ws_Pages As String() = Printed(15, 14)
        StringAssert.Contains("olbl_Title=振込らくらく訂正＜総合振込＞振込不能明細データ　　（訂正前）", ws_Pages(1))
        StringAssert.Contains("otxt_FurikomiKin=15,000円", ws_Pages(2))
        StringAssert.Contains("otxt_MeisaiKen=15件" & vbTab & "otxt_GoukeiKin=120,000円", ws_Pages(2))
    End Sub

    <Test>
    Public Sub 未処理()
        不能明細(15)
        ' DATA_ID 15 is taken to be the fifteenth row, worth 15,000. With 訂正方法 3 it drops out,
        ' leaving 14 rows and 105,000.
        Sql("らくらく", "UPDATE 総振らくらくデータ SET 訂正方法 = 3 WHERE DATA_ID = 15")
        StartProgram()
        cdz_IRM.pfss_IR3_Update(New Form, 1, " 総振らくらくデータ.DATA_ID", "")
        Dim ws_Pages As String() = Printed(14, 14)
        StringAssert.Contains("olbl_Title=振込らくらく訂正＜総合振込＞振込不能明細データ　　（未処理明細）", ws_Pages(1))
        StringAssert.Contains("otxt_TousyoFurikomiBi= 3/ 5", ws_Pages(1))
        StringAssert.Contains("otxt_MeisaiKen=14件" & vbTab & "otxt_GoukeiKin=105,000円", ws_Pages(1))
    End Sub

    ''' <summary>送信ヘッダ（送信HEAD_ID 1、取組日 3/5、送信日 4/16）の明細 14 件。</summary>
    Private Shared Sub 送信ファイル()
        不能明細(14, 1, 1)
        ' 不能明細(14, 1, 1) ties the 14 rows to this send header. 105,000 is their sum, 1000 ×
        ' (1+…+14).
        Sql("らくらく", "INSERT INTO 総振らくらく送信ヘッダ (送信HEAD_ID, HEAD_ID, 送信状態, 依頼人コード, 依頼人名カナ, 口座番号, 預金種目, ファイル内容, 取組日, 送信件数, 合計金額, 送信日) VALUES (1, 1, 3, '1234567890', 'ｶ)ﾃｽﾄ', '0001234', 1, 'ﾒﾓ', @p0, 14, 105000, @p1)", #3/5/2024#, #4/16/2024#)
        ' Send state 3 on every row is printed as 送信済.
        Sql("らくらく", "UPDATE 総振らくらくデータ SET 送信状態 = 3")
    End Sub

    <Test>
    Public Sub 送信データ_振込明細内容確認()
        送信ファイル()
        StartProgram()
        ' Thirteen rows a page, so 14 rows give 2 pages.
        cdz_IRM.pfss_IR4_Update(New Form, " 総振らくらくデータ.DATA_ID", "", "送信HEAD_ID = 1")
        Dim ws_Pages As String() = Printed(14, 13)
        StringAssert.Contains("otxt_FurikomiMemo=ﾒﾓ", ws_Pages(1))
        StringAssert.Contains("otxt_Status=送信済", ws_Pages(1))
        StringAssert.Contains("otxt_FurikomiShiteiBi= 3/ 5", ws_Pages(1))
        ' The send date is printed unpadded ("4/16"), unlike the designated date (" 3/ 5").
        StringAssert.Contains("otxt_SoushinBi=4/16", ws_Pages(1))
        StringAssert.Contains("otxt_NyukinBi= 3/ 5", ws_Pages(2))
        StringAssert.Contains("otxt_MeisaiKen=14件" & vbTab & "otxt_GoukeiKin=105,000円", ws_Pages(2))
    End Sub

    <Test>
    Public Sub 送信データ_印刷画面()
        送信ファイル()
        ' 手作業の２件は送信ファイルに入らず、別の帳票に出る
        Sql("らくらく", "INSERT INTO 総振らくらくデータ (HEAD_ID, 取消区分, 訂正方法, 送信状態, 送信HEAD_ID, 受取人名カナ, 振込金額, 振込日) VALUES (1, 0, 3, 0, 0, 'ｻﾄｳ', 500, @p0), (1, 0, 3, 0, 0, 'ｻﾄｳ', 700, @p0)", #3/5/2024#)
        StartProgram()
        ' Selecting by HEAD_ID picks up both the sent rows and the two manual rows, which come out
        ' as a second print file.
        cdz_IRM.pfss_IR4_Update(New Form, " 総振らくらくデータ.DATA_ID", "", "HEAD_ID = 1")
        Printed(14, 13, 1, 2)
        ' The manual rows total 500 + 700 = 1,200. They have no send date, so it prints as --/--.
        Dim ws_Pages As String() = Printed(2, 13, 2, 2)
        StringAssert.Contains("otxt_FurikomiShiteiBi= 3/ 5", ws_Pages(1))
        StringAssert.Contains("otxt_SoushinBi=--/--", ws_Pages(1))
        StringAssert.Contains("otxt_Syori=手作業", ws_Pages(1))
        StringAssert.Contains("otxt_MeisaiKen=2件" & vbTab & "otxt_GoukeiKin=1,200円", ws_Pages(1))
    End Sub

    ''' <summary>照会結果のヘッダ n 件（取組日 0305）、各ヘッダに振込明細 details 件。</summary>
    Private Shared Sub 照会結果(ByVal n As Integer, ByVal details As Integer)
        For i As Integer = 1 To n
            ' Header i gets 依頼人コード "12345678" plus i in two digits, and a total of 1234567*i.
            Sql("MSメイン", "INSERT INTO Ｗ振込ＨＴTBL (ID, 種別コード, 依頼人コード, 依頼人名カナ, 取組日, 仕向銀行コード, 仕向支店コード, 預金種目, 口座番号, データ合計件数, 合計金額) VALUES (@p0, 21, @p1, 'ｶ)ﾃｽﾄ', '0305', '0009', '200', 1, '0001234', @p2, @p3)",
                i, "12345678" & i.ToString("00"), details, 1234567 * i)
            For j As Integer = 1 To details
                ' Each detail's DID is the header ID it belongs to.
                Sql("MSメイン", "INSERT INTO Ｗ総振ＤTBL (DID, 被仕向銀行コード, 被仕向支店コード, 預金種目, 口座番号, 受取人名カナ, 振込金額, 受取人番号１, 依頼人番号) VALUES (@p0, '0001', '001', 2, '0000777', 'ﾔﾏﾀﾞ', 10000, '00001', 'A1')", i)
            Next
        Next
    End Sub

    <Test>
    Public Sub 送信内容照会合計のみ()
        照会結果(24, 0)
        StartProgram()
        ' 24 headers at 23 per page give 2 pages. Page 2 holds header 24: code 1234567824 and
        ' 1234567 × 24 = 29,629,608. 取組日 '0305' is split into month " 3" and day " 5".
        cdz_IRM.pfss_IK2_Update(New Form, " Ｗ振込ＨＴTBL.ID in (" & String.Join(",", Enumerable.Range(1, 24)) & ") ")
        Dim ws_Pages As String() = Printed(24, 23)
        StringAssert.Contains("otxt_IraiPeopleCD=1234567824", ws_Pages(2))
        StringAssert.Contains("otxt_FurikomiMonth= 3" & vbTab & "otxt_MoneyTotal=29,629,608円" & vbTab & "otxt_TotalCount=0件" & vbTab & "otxt_FurikomiDate= 5", ws_Pages(2))
    End Sub

    <Test>
    Public Sub 送信内容照会全明細()
        照会結果(1, 14)
        StartProgram()
        ' Set before the call and also used to build its filter.
        cdz_IRM.vgs_FileNO = 1
        cdz_IRM.pfss_IK3_Update(New Form, " Ｗ振込ＨＴTBL.ID = " & cdz_IRM.vgs_FileNO)
        Dim ws_Pages As String() = Printed(14, 13)
        StringAssert.Contains("otxt_KaisyaCode=1234567801", ws_Pages(2))
        ' '0001234' prints without leading zeros. 預金種目 1 prints as 普通 and 2 as 当座.
        StringAssert.Contains("otxt_Yokin=普通" & vbTab & "otxt_KouzaNo=1234", ws_Pages(2))
        StringAssert.Contains("otxt_Yokin_Detail=当座" & vbTab & "otxt_KouzaNo_Detail=777", ws_Pages(2))
        StringAssert.Contains("otxt_FurikomiKingaku=10,000円", ws_Pages(2))
        StringAssert.Contains("otxt_UketoriIraiNo=A1", ws_Pages(2))
        ' The total is the header's 合計金額 (1,234,567), not the details' sum of 14 × 10,000.
        StringAssert.Contains("otxt_Kensu=14件" & vbTab & "olbl_FurikomiKingaku_Total=振込金額" & vbTab & "otxt_FurikomiKingaku_Total=1,234,567円", ws_Pages(2))
    End Sub

    <Test>
    Public Sub 承認結果明細()
        For i As Integer = 1 To 29
            ' 番号 is the two-digit string "01" to "29". The day strings such as '4月16日' print as "
            ' 4/16".
            Sql("MSWIN", "INSERT INTO Ｗ合計報告表示TBL (番号, 会社コード, 振込口数, 振込金額, 振込指定日, 送信日, 振込依頼人名, 銀行名, 支店名, 口座番号, 預金種目) VALUES (@p0, '1234567890', 2, 1000, '4月16日', '3月5日', 'ｶ)ﾃｽﾄ', 'ﾐﾂｲｽﾐﾄﾓ', 'ﾎﾝﾃﾝ', '0001234', '普通')", i.ToString("00"))
        Next
        StartProgram()
        cdz_GRM.pfss_grm_Update(New Form)
        Dim ws_Pages As String() = Printed(29, 28)
        StringAssert.Contains("otxt_FurikomiDay= 4/16", ws_Pages(2))
        ' 29 rows × 2 口 = 58件 and 29 × 1,000 = 29,000円.
        StringAssert.Contains("otxt_SoushinDay= 3/ 5" & vbTab & "otxt_GoukeiKuchi=58件" & vbTab & "otxt_GoukeiKin=29,000円", ws_Pages(2))
        StringAssert.Contains("otxt_KouzaNum=1234", ws_Pages(2))
        StringAssert.Contains("otxt_Num=29" & vbTab & "otxt_FurikomiKuchi=2件" & vbTab & "otxt_FurikomiKin=1,000円", ws_Pages(2))
    End Sub

    <Test>
    Public Sub 残高照合表()
        不能明細(0)
        For i As Integer = 1 To 33
            ' Dates run from 3/6 to 4/7 (3/5 plus 1 to 33 days). Only the 33rd row is 入金金額; the
            ' rest are 出金金額.
            Sql("らくらく", "INSERT INTO 総振残高照合 (HEAD_ID, 日付, 金額種類コード, 金額種類, ＰＣ件数, ＰＣ残高, 銀行残高, 差額) VALUES (1, @p0, @p1, @p2, 2, 5000, 4000, 1000)",
                #3/5/2024#.AddDays(i), If(i = 33, 1, 2), If(i = 33, "入金金額", "出金金額"))
        Next
        StartProgram()
        cdz_IRM.vgs_FileNO = 1
        cdz_IRM.pfss_IR5_Update(New Form)
        Dim ws_Pages As String() = Printed(33, 32)
        StringAssert.Contains("otxt_ShiteiBi=" & vbTab & "otxt_KingakuSyurui=出金金額" & vbTab & "otxt_PCKensuu=2件" & vbTab & "otxt_PCZandaka=5,000円" & vbTab & "otxt_GinkouZandaka=4,000円" & vbTab & "otxt_Sagaku=1,000円", ws_Pages(1))
        ' The 33rd row falls alone on page 2, since there are 32 rows a page.
        StringAssert.Contains("otxt_ShiteiBi=2024/ 4/ 7" & vbTab & "otxt_KingakuSyurui=入金金額", ws_Pages(2))
        StringAssert.Contains("otxt_Futotugou=1,000円", ws_Pages(2))
        StringAssert.Contains("otxt_ZandakaTime= 4/16  7:08", ws_Pages(2))
    End Sub

    <Test>
    Public Sub 出金照合表()
        不能明細(0)
        For i As Integer = 1 To 33
            ' Rows 1 to 32 carry the display date "2024/03/05". The 33rd carries "合計" with
            ' sequence 99.
            Sql("らくらく", "INSERT INTO 総振出金照合 (HEAD_ID, 日付, 表示用日付, シーケンス番号, ＰＣ件数, ＰＣ出金金額, 銀行出金金額, 差額) VALUES (1, @p0, @p1, @p2, 3, 3000, 3000, 0)",
                #3/5/2024#, If(i = 33, "合計", "2024/03/05"), If(i = 33, 99, i))
        Next
        StartProgram()
        cdz_IRM.vgs_FileNO = 1
        cdz_IRM.pfss_IR6_Update(New Form)
        Dim ws_Pages As String() = Printed(33, 32)
        StringAssert.Contains("otxt_ShiteiBi=2024/ 3/ 5" & vbTab & "otxt_PCKensuu=3件" & vbTab & "otxt_PCZandaka=3,000円" & vbTab & "otxt_GinkouZandaka=3,000円" & vbTab & "otxt_Sagaku=0円", ws_Pages(1))
        StringAssert.Contains("otxt_ShiteiBi=合計", ws_Pages(2))
        StringAssert.Contains("otxt_ZandakaTime= 4/16  7:08", ws_Pages(2))
    End Sub

    <Test>
    Public Sub プレビュー()
        不能明細(15)
        StartProgram()
        ' Sends the report to a PreviewForm instead of the print folder. It is reset in Finally so
        ' later tests print again.
        cdz_Common.vgs_PreviewReport = True
        cdz_IRM.pfss_IR1_Update(New Form, 1, " 総振らくらくデータ.DATA_ID", "", 0)
        Dim wo_Form As Form = Application.OpenForms.OfType(Of PreviewForm)().Single()
        Try
            Assert.AreEqual("振込不能明細データ＜総合振込＞（訂正前後） - パソコンバンクサービス（国内版）", wo_Form.Text)
            ' The preview's inner control holds the rendered document text, which is compared with
            ' the saved file below.
            Dim ws_Shown As String = wo_Form.Controls(0).Controls(0).Text
            Assert.AreEqual(2, Regex.Matches(ws_Shown, "olbl_PageCount=\d/2 頁").Count)
            Assert.AreEqual(1, Regex.Matches(ws_Shown, "otxt_FurikomiKin=15,000円").Count)
            Assert.IsFalse(Directory.Exists(ms_Dir), "プレビューでは印刷しない")
            ' ツールバーの「保存」で、表示中のドキュメントを名前を付けて保存する
            Dim ws_File As String = Path.Combine(Folder, "preview.rdf")
            ' Removed first so the comparison reads only what this save writes.
            If File.Exists(ws_File) Then File.Delete(ws_File)
            WhenShown(Of Form)(Sub(d)
                                   ' The dialog's file name box is taken to be the first plain
                                   ' ComboBox with no items. The match argument limits this to the
                                   ' form titled レポートドキュメントの保存.
                                   d.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.Items.Count = 0).Text = ws_File
                                   d.AcceptButton.PerformClick()
                               End Sub, Function(d) d.Text = "レポートドキュメントの保存")
            ' The save dialog runs modally from this click, and the timer registered above fills
            ' it in and accepts it.
            wo_Form.Controls(0).Controls.OfType(Of ToolStrip)().Single().Items.Cast(Of ToolStripItem)().Single(Function(b) b.Text = "保存").PerformClick()
            Assert.AreEqual(ws_Shown, File.ReadAllText(ws_File))
        Finally
            ' Done in Finally so a failed assertion does not leave the preview open.
            wo_Form.Close()
            cdz_Common.vgs_PreviewReport = False
        End Try
    End Sub
End Class
