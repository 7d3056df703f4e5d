Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

<TestFixture>
Public Class VB6FormatTests
    <Test>
    Public Sub DateTokensFollowVB6()
        Dim d As Date = #2024-03-05 07:08:09#
        Assert.AreEqual("2024/03/05", VB6.Format(d, "yyyy/mm/dd"))
        Assert.AreEqual("3", VB6.Format(d, "m"))
        Assert.AreEqual("07:08", VB6.Format(d, "hh:nn"))
        Assert.AreEqual("2024/03/05 07:08:09", VB6.Format(d, "yyyy/mm/dd hh:MM:ss"))
        Assert.AreEqual("3月5日", VB6.Format(d, "m月d日"))
        Assert.AreEqual(" 3", VB6.Format(3, "@@"))
        Assert.AreEqual("1,234,567", VB6.Format(1234567D, "#,##0"))
    End Sub
End Class
