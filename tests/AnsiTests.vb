Imports Fbw_IRKRK

' Program rules that cut or read text by Shift_JIS byte position (AnsiUtils) through the program's own code.
<TestFixture>
Public Class AnsiTests
    <Test>
    Public Sub SettingsWithDoubleByteFileNamesComeBackWhole()
        ' GetPrivateProfileString counts ANSI bytes and cdz_Common cuts the buffer by that count.
        cdz_Common.pfss_Syoki_A()
        StringAssert.EndsWith("MSメイン.accdb", cdz_Common.vgs_MainDBName)
        StringAssert.EndsWith("MSコンスタント.accdb", cdz_Common.vgs_ConstDBName)
    End Sub

    <Test>
    Public Sub VersionGoesToEbcdicByteByByteAndDoubleByteIsRefused()
        Assert.AreEqual("E5F14BF081" & New String("0"c, 10), cdz_Common.pffs_ChangeEbcdic("V1.0ｱ", 20))
        Assert.AreEqual("", cdz_Common.pffs_ChangeEbcdic("V１", 20))
    End Sub

    <Test>
    Public Sub TotalsReportRecordIsReadByBytePosition()
        ' 依頼人名 (bytes 31-70) holds double-byte characters; the bank code after it stays at bytes 71-74.
        Dim lvs_Name As String = "ｶ)ﾐﾂｲ商事" & Space(40 - 9)
        Dim lvs_Rec As String = "2" & "21" & "0" & "1234567890" & "20240315" & "20240314" & lvs_Name & "0009" & "ﾐﾂｲｽﾐﾄﾓ" & Space(8) _
                                & "0123" & "ﾄｳｷﾖｳ" & Space(10) & "1" & "01234567" & New String("0"c, 184 - 118) & "1" & "111111" & "222222" & "    "
        Dim lvu_Hokoku As New cdz_GRM.HOKOKU_HOST
        cdz_GRM.pffs_SyokaiToken(lvs_Rec, lvu_Hokoku)
        Assert.AreEqual(lvs_Name, lvu_Hokoku.IraiMei)
        Assert.AreEqual("0009", lvu_Hokoku.GinkoCode)
        Assert.AreEqual("0123", lvu_Hokoku.SitenCode)
        Assert.AreEqual("01234567", lvu_Hokoku.KozaNo)
        Assert.AreEqual("222222", lvu_Hokoku.NewAnsyo)
    End Sub
End Class
