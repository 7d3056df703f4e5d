Imports Fbw_IRKRK

' The program's start: settings, the five databases, rights, and the first screen's list.
<TestFixture>
Public Class StartTests
    <Test>
    Public Sub FirstScreenListsTheReceivedAccounts()
        NewDatabases()
        Dim ins As String = "INSERT INTO 総振らくらくヘッダ (依頼人コード, 依頼人名カナ, 仕向支店コード, 仕向支店名カナ, 預金種目, 口座番号, 今回受信有無, 合計件数, ソート順Ｄ) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, 0)"
        Sql("らくらく", ins, "1234567890", "ｶ)ﾃｽﾄ", "200", "ﾎﾝﾃﾝ", 1, "0001234", 1, 3)
        Sql("らくらく", ins, "2222222222", "ｻﾝﾌﾟﾙ", "100", "ｴｷﾏｴ", 2, "0099999", 0, 2)
        ' an account type with no CSらくらく科目 row is not listed (INNER JOIN)
        Sql("らくらく", ins, "3333333333", "ﾍﾞﾂ", "050", "ﾐﾅﾐ", 5, "0000001", 0, 1)

        StartProgram()
        Dim f As New FM_IRM01
        Try
            f.Show()
            Application.DoEvents()
            Dim g As DataGridView = f.odbg_Ichiran
            Assert.AreEqual(2, g.Rows.Count)
            ' in 仕向支店コード order, the account number without leading zeros, 受信有 ○ when received
            Assert.AreEqual({"100", "当座", "99999", "", "2222222222"}, {g.Rows(0).Cells("仕向支店コード").Value, g.Rows(0).Cells("内容").Value, g.Rows(0).Cells("口座番号").Value, g.Rows(0).Cells("受信有").Value, g.Rows(0).Cells("依頼人コード").Value})
            Assert.AreEqual({"200", "普通", "1234", "○", "ｶ)ﾃｽﾄ"}, {g.Rows(1).Cells("仕向支店コード").Value, g.Rows(1).Cells("内容").Value, g.Rows(1).Cells("口座番号").Value, g.Rows(1).Cells("受信有").Value, g.Rows(1).Cells("依頼人名カナ").Value})
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
