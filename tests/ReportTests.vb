Imports System.Text.RegularExpressions
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports Fbw_IRKRK

''' <summary>
''' 帳票：cdz_AcRp.pfss_PrintReport で各帳票を印刷し、プリンタ（FBW_PRINT_DIR のファイル）に出た頁を読む。
''' </summary>
<TestFixture>
Public Class ReportTests
    Private Const cs_IR1 As String = "HEAD_ID,依頼人コード,依頼人名カナ,仕向銀行コード,仕向銀行名カナ,仕向支店コード,仕向支店名カナ,仕向口座番号,CSらくらく科目.内容,CS振込不能事由.内容,振込日,当初会社コード,当初振込日,入金日,当初被仕向銀行コード,当初被仕向銀行名カナ,当初被仕向支店コード,当初被仕向支店名カナ,CSらくらく科目（振込先）.内容,当初口座番号,当初受取人名カナ,被仕向銀行コード,被仕向銀行名カナ,被仕向支店コード,被仕向支店名カナ,科目.内容,口座番号,受取人名カナ,振込金額,受取人番号１,受取人番号２,CS訂正方法.内容"
    Private Const cs_IR5 As String = cs_IR1 & ",取組日,ファイル内容,CS送信状態.内容,送信日"
    Private Const cs_HT As String = "ID,依頼人コード,依頼人名カナ,指定月,指定日,仕向銀行コード,仕向銀行名カナ,仕向支店コード,仕向支店名カナ,CS預金種目.内容,仕向口座番号,データ合計件数,合計金額"
    Private Const cs_IR7 As String = cs_HT & ",受取人名カナ,被仕向銀行コード,被仕向銀行名カナ,被仕向支店コード,被仕向支店名カナ,CS預金種目_1.内容,被仕向口座番号,振込金額,受取人番号１,受取人番号２欄,依頼人明細欄,付加"
    Private Const cs_IR8 As String = "番号,振込口数,振込金額,振込指定日,送信日,振込依頼人名,銀行名,支店名,口座番号,預金種目,会社コード"
    Private Const cs_Head As String = "最新受信日時,仕向銀行コード,仕向銀行名カナ,仕向支店コード,仕向支店名カナ,口座番号,依頼人名カナ,依頼人コード,不突合金額"
    Private ms_Dir As String

    <SetUp>
    Public Sub SetUp()
        Threading.Thread.CurrentThread.CurrentCulture = New NewCultureInfo("ja-JP")
        ms_Dir = Path.Combine(Path.GetTempPath(), "fbw_print_" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("FBW_PRINT_DIR", ms_Dir)
        cdz_Common.vgs_PreviewReport = False
        cdz_IRM.wk_合計件数 = 0
        cdz_IRM.wk_合計金額 = 0
    End Sub

    <TearDown>
    Public Sub TearDown()
        If Directory.Exists(ms_Dir) Then Directory.Delete(ms_Dir, True)
    End Sub

    ''' <summary>列 cols の n 行：値は values にある列はその関数、ほかは列名＆行番号。</summary>
    Private Shared Function Rs(ByVal cols As String, ByVal n As Integer, ByVal values As Dictionary(Of String, Func(Of Integer, Object))) As Recordset
        Dim wo_Table As New DataTable()
        For Each ws_Col As String In cols.Split(","c)
            wo_Table.Columns.Add(ws_Col, If(values.ContainsKey(ws_Col), values(ws_Col)(1).GetType(), GetType(String)))
        Next
        For i As Integer = 1 To n
            Dim wo_Row As DataRow = wo_Table.NewRow()
            For Each wo_Col As DataColumn In wo_Table.Columns
                wo_Row(wo_Col) = If(values.ContainsKey(wo_Col.ColumnName), values(wo_Col.ColumnName)(i), wo_Col.ColumnName & i)
            Next
            wo_Table.Rows.Add(wo_Row)
        Next
        Dim wo_Rs As New Recordset()
        wo_Rs.DataSource = wo_Table
        Return wo_Rs
    End Function

    ''' <summary>
    ''' 印刷されたただ１つのファイルを頁に分け、どの頁にも「n/N 頁」、最終頁以外は perPage 行、
    ''' 最終頁だけに終了行があることを確かめて頁を返す。
    ''' </summary>
    Private Function Printed(ByVal rows As Integer, ByVal perPage As Integer) As String()
        Assert.IsTrue(Directory.Exists(ms_Dir), "印刷されていない")
        Dim ws_Files As String() = Directory.GetFiles(ms_Dir)
        Assert.AreEqual(1, ws_Files.Length, "印刷の数")
        Dim ws_Pages As String() = File.ReadAllText(ws_Files(0)).Split(New String() {"=== "}, StringSplitOptions.None).Skip(1).ToArray()
        Dim wi_Total As Integer = (rows + perPage - 1) \ perPage
        Assert.AreEqual(wi_Total, ws_Pages.Length, "頁数")
        For i As Integer = 1 To wi_Total
            StringAssert.Contains("olbl_PageCount=" & i & "/" & wi_Total & " 頁", ws_Pages(i - 1))
            Assert.AreEqual(Math.Min(perPage, rows - (i - 1) * perPage), Regex.Matches(ws_Pages(i - 1), "^\[Detail\]", RegexOptions.Multiline).Count, "明細行数 " & i & "頁")
            Assert.AreEqual(i = wi_Total, ws_Pages(i - 1).Contains("olbl_PrintEnd=＊＊＊ プリント終了 ＊＊＊"), "終了行 " & i & "頁")
        Next
        Return ws_Pages
    End Function

    Private Shared ReadOnly D0305 As Func(Of Integer, Object) = Function(i) #3/5/2024#

    <Test>
    Public Sub IR001_訂正前後A4()
        cdz_IRM.wk_合計件数 = 30 : cdz_IRM.wk_合計金額 = 465000
        cdz_AcRp.pfss_PrintReport(New AR_IR001, Rs(cs_IR1, 30, New Dictionary(Of String, Func(Of Integer, Object)) From {
            {"振込金額", Function(i) 1000D * i}, {"振込日", D0305}, {"受取人名カナ", Function(i) If(i = 1, "ﾔﾏﾀﾞ", "ｽｽﾞｷ")}, {"当初受取人名カナ", Function(i) "ﾔﾏﾀﾞ"}}), "21")
        Dim ws_Pages As String() = Printed(30, 14)
        StringAssert.Contains("A4 Landscape", File.ReadAllText(Directory.GetFiles(ms_Dir)(0)))
        StringAssert.Contains("otxt_UketoriBefore=ﾔﾏﾀﾞ" & vbTab & "otxt_UketoriAfter=" & vbTab, ws_Pages(0))
        StringAssert.Contains("otxt_UketoriAfter=ｽｽﾞｷ", ws_Pages(0))
        StringAssert.Contains("otxt_FurikomiKin=1,000円", ws_Pages(0))
        StringAssert.Contains("otxt_FurikomiBi= 3/ 5", ws_Pages(0))
        StringAssert.Contains("otxt_FurikomiKin=30,000円", ws_Pages(2))
        StringAssert.Contains("otxt_MeisaiKen=30件" & vbTab & "otxt_GoukeiKin=465,000円", ws_Pages(2))
    End Sub

    <Test>
    Public Sub IR002_訂正前後B4()
        cdz_IRM.wk_合計件数 = 18 : cdz_IRM.wk_合計金額 = 18000
        cdz_AcRp.pfss_PrintReport(New AR_IR002, Rs(cs_IR1, 18, New Dictionary(Of String, Func(Of Integer, Object)) From {{"振込金額", Function(i) 1000D}, {"振込日", D0305}}), "21")
        Dim ws_Pages As String() = Printed(18, 17)
        StringAssert.Contains("# B4 Landscape", File.ReadAllText(Directory.GetFiles(ms_Dir)(0)))
        StringAssert.Contains("olbl_Title=振込らくらく訂正＜総合振込＞振込不能明細データ　　（訂正前後）", ws_Pages(1))
        StringAssert.Contains("otxt_GoukeiKin=18,000円", ws_Pages(1))
    End Sub

    <Test>
    Public Sub IR003_訂正前()
        cdz_IRM.wk_合計件数 = 15 : cdz_IRM.wk_合計金額 = 1500000
        cdz_AcRp.pfss_PrintReport(New AR_IR003, Rs(cs_IR1, 15, New Dictionary(Of String, Func(Of Integer, Object)) From {{"振込金額", Function(i) 100000D}, {"当初振込日", D0305}, {"入金日", D0305}}), "21")
        Dim ws_Pages As String() = Printed(15, 14)
        StringAssert.Contains("otxt_FurikomiKin=100,000円", ws_Pages(1))
        StringAssert.Contains("otxt_GoukeiKin=1,500,000円", ws_Pages(1))
    End Sub

    <Test>
    Public Sub IR004_未処理()
        cdz_IRM.wk_合計件数 = 15 : cdz_IRM.wk_合計金額 = 15
        cdz_AcRp.pfss_PrintReport(New AR_IR004, Rs(cs_IR1, 15, New Dictionary(Of String, Func(Of Integer, Object)) From {{"振込金額", Function(i) 1D}, {"当初振込日", D0305}, {"入金日", D0305}}), "21")
        Dim ws_Pages As String() = Printed(15, 14)
        StringAssert.Contains("olbl_Title=振込らくらく訂正＜総合振込＞振込不能明細データ　　（未処理明細）", ws_Pages(0))
        StringAssert.Contains("otxt_MeisaiKen=15件" & vbTab & "otxt_GoukeiKin=15円", ws_Pages(1))
    End Sub

    <Test>
    Public Sub IR005_送信データ()
        cdz_IRM.wk_合計件数 = 14 : cdz_IRM.wk_合計金額 = 14000
        cdz_AcRp.pfss_PrintReport(New AR_IR005, Rs(cs_IR5, 14, New Dictionary(Of String, Func(Of Integer, Object)) From {
            {"振込金額", Function(i) 1000D}, {"取組日", D0305}, {"送信日", Function(i) #4/16/2024#}, {"入金日", D0305}, {"当初振込日", D0305}}), "21")
        Dim ws_Pages As String() = Printed(14, 13)
        StringAssert.Contains("otxt_FurikomiShiteiBi= 3/ 5", ws_Pages(0))
        StringAssert.Contains("otxt_SoushinBi=4/16", ws_Pages(0))
        StringAssert.Contains("otxt_NyukinBi= 3/ 5", ws_Pages(1))
        StringAssert.Contains("otxt_GoukeiKin=14,000円", ws_Pages(1))
    End Sub

    <Test>
    Public Sub IR006_送信内容照会合計のみ()
        cdz_AcRp.pfss_PrintReport(New AR_IR006, Rs(cs_HT, 24, New Dictionary(Of String, Func(Of Integer, Object)) From {
            {"指定月", Function(i) " 3"}, {"指定日", Function(i) " 5"}, {"データ合計件数", Function(i) 1234}, {"合計金額", Function(i) 1234567D}}), "21")
        Dim ws_Pages As String() = Printed(24, 23)
        StringAssert.Contains("otxt_FurikomiMonth= 3" & vbTab & "otxt_MoneyTotal=1,234,567円" & vbTab & "otxt_TotalCount=1,234件" & vbTab & "otxt_FurikomiDate= 5", ws_Pages(1))
    End Sub

    <Test>
    Public Sub IR007_送信内容照会全明細()
        cdz_AcRp.pfss_PrintReport(New AR_IR007, Rs(cs_IR7, 14, New Dictionary(Of String, Func(Of Integer, Object)) From {
            {"データ合計件数", Function(i) 14}, {"合計金額", Function(i) 140000D}, {"振込金額", Function(i) 10000D}}), "21")
        Dim ws_Pages As String() = Printed(14, 13)
        StringAssert.Contains("otxt_BankCode=仕向銀行コード14", ws_Pages(1))
        StringAssert.Contains("otxt_FurikomiKingaku=10,000円", ws_Pages(1))
        StringAssert.Contains("otxt_Kensu=14件" & vbTab & "olbl_FurikomiKingaku_Total=振込金額" & vbTab & "otxt_FurikomiKingaku_Total=140,000円", ws_Pages(1))
    End Sub

    <Test>
    Public Sub IR008_承認結果明細()
        cdz_GRM.vgs_GoukeiKin = "29,000円" : cdz_GRM.vgs_GoukeiKuchi = "29件"
        cdz_AcRp.pfss_PrintReport(New AR_IR008, Rs(cs_IR8, 29, New Dictionary(Of String, Func(Of Integer, Object)) From {
            {"振込指定日", Function(i) "4月16日"}, {"送信日", Function(i) "3月5日"}, {"振込口数", Function(i) 1}, {"振込金額", Function(i) 1000D}, {"口座番号", Function(i) "0001234"}}), "21")
        Dim ws_Pages As String() = Printed(29, 28)
        StringAssert.Contains("otxt_FurikomiDay= 4/16", ws_Pages(1))
        StringAssert.Contains("otxt_SoushinDay= 3/ 5" & vbTab & "otxt_GoukeiKuchi=29件" & vbTab & "otxt_GoukeiKin=29,000円", ws_Pages(1))
        StringAssert.Contains("otxt_KouzaNum=1234", ws_Pages(1))
        StringAssert.Contains("otxt_Num=番号29" & vbTab & "otxt_FurikomiKuchi=1件" & vbTab & "otxt_FurikomiKin=1,000円", ws_Pages(1))
    End Sub

    <Test>
    Public Sub IR009_残高照合表()
        cdz_AcRp.pfss_PrintReport(New AR_IR009, Rs("日付,金額種類,ＰＣ件数,ＰＣ残高,銀行残高,差額," & cs_Head, 33, New Dictionary(Of String, Func(Of Integer, Object)) From {
            {"日付", D0305}, {"金額種類", Function(i) If(i = 33, "入金金額", "出金金額")}, {"ＰＣ件数", Function(i) 2}, {"ＰＣ残高", Function(i) 5000D}, {"銀行残高", Function(i) 4000D}, {"差額", Function(i) 1000D},
            {"最新受信日時", Function(i) #4/16/2024 7:08:00 AM#}, {"不突合金額", Function(i) 1000D}}), "")
        Dim ws_Pages As String() = Printed(33, 32)
        StringAssert.Contains("otxt_ShiteiBi=" & vbTab & "otxt_KingakuSyurui=出金金額" & vbTab & "otxt_PCKensuu=2件" & vbTab & "otxt_PCZandaka=5,000円" & vbTab & "otxt_GinkouZandaka=4,000円" & vbTab & "otxt_Sagaku=1,000円", ws_Pages(0))
        StringAssert.Contains("otxt_ShiteiBi=2024/ 3/ 5" & vbTab & "otxt_KingakuSyurui=入金金額", ws_Pages(1))
        StringAssert.Contains("otxt_Futotugou=1,000円", ws_Pages(1))
        StringAssert.Contains("otxt_ZandakaTime= 4/16  7:08", ws_Pages(1))
    End Sub

    <Test>
    Public Sub IR010_出金照合表()
        cdz_AcRp.pfss_PrintReport(New AR_IR010, Rs("表示用日付,ＰＣ件数,ＰＣ出金金額,銀行出金金額,差額," & cs_Head, 33, New Dictionary(Of String, Func(Of Integer, Object)) From {
            {"表示用日付", Function(i) If(i = 33, "合計", "2024/03/05")}, {"ＰＣ件数", Function(i) 3}, {"ＰＣ出金金額", Function(i) 3000D}, {"銀行出金金額", Function(i) 3000D}, {"差額", Function(i) 0D},
            {"最新受信日時", Function(i) #4/16/2024 7:08:00 AM#}, {"不突合金額", Function(i) 0D}}), "")
        Dim ws_Pages As String() = Printed(33, 32)
        StringAssert.Contains("otxt_ShiteiBi=2024/ 3/ 5" & vbTab & "otxt_PCKensuu=3件" & vbTab & "otxt_PCZandaka=3,000円" & vbTab & "otxt_GinkouZandaka=3,000円" & vbTab & "otxt_Sagaku=0円", ws_Pages(0))
        StringAssert.Contains("otxt_ShiteiBi=合計", ws_Pages(1))
        StringAssert.Contains("otxt_ZandakaTime= 4/16  7:08", ws_Pages(1))
    End Sub

    <Test>
    Public Sub プレビュー()
        cdz_Common.vgs_PreviewReport = True
        cdz_IRM.wk_合計件数 = 15 : cdz_IRM.wk_合計金額 = 15000
        cdz_AcRp.pfss_PrintReport(New AR_IR001, Rs(cs_IR1, 15, New Dictionary(Of String, Func(Of Integer, Object)) From {{"振込金額", Function(i) 1000D}, {"振込日", D0305}}), "21")
        Dim wo_Form As Form = Application.OpenForms.OfType(Of PreviewForm)().Single()
        Try
            Assert.AreEqual("振込不能明細データ＜総合振込＞（訂正前後） - パソコンバンクサービス（国内版）", wo_Form.Text)
            Dim ws_Shown As String = wo_Form.Controls(0).Controls(0).Text
            Assert.AreEqual(2, Regex.Matches(ws_Shown, "olbl_PageCount=\d/2 頁").Count)
            Assert.AreEqual(15, Regex.Matches(ws_Shown, "otxt_FurikomiKin=1,000円").Count)
            Assert.IsFalse(Directory.Exists(ms_Dir), "プレビューでは印刷しない")
        Finally
            wo_Form.Close()
        End Try
    End Sub
End Class
