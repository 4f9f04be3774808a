Imports System.IO
Imports Fbw_Telmeza
Imports FTRLibrary.PCBank.FBWCommon

Public Class HostRecordTests
    ' 全角の依頼人名 (1 文字 2 バイト) の後ろの項目も、バイト位置どおりに切り出される。
    <Fact>
    Public Sub ReportRecordWithFullWidthNameIsSplitByBytePositions()
        ' The fields before the name take 1+2+1+10+6+2+8 = 30 bytes. The name is 7 full-width
        ' characters (14 bytes) plus 26 spaces, 40 bytes in all.
        Dim rec As String = "1" & "11" & "0" & "1234567890" & "030205" & "  " & "20240101" &
                            "株式会社テスト" & Space(26) & "0009" & "ﾐﾂｲｽﾐﾄﾓ" & Space(8) & "0123" & Space(15) & "1" & "00012345"
        ' The record is padded with zeros to 200 bytes as counted by AnsiLenB. It therefore holds
        ' 7 fewer characters than bytes, one less per full-width character.
        rec = rec & New String("0"c, 200 - AnsiUtils.AnsiLenB(rec))
        Dim host As New cdz_GSM.HOKOKU_HOST

        ' GinkoCode, SitenCode and KozaNo only match if the fields are cut by byte position;
        ' cutting by character would shift them 7 places.
        Assert.True(cdz_GSM.pffs_SyokaiToken(rec, host))

        Assert.Equal(200, AnsiUtils.AnsiLenB(rec))
        Assert.Equal("株式会社テスト" & Space(26), host.IraiMei)
        Assert.Equal("0009", host.GinkoCode)
        Assert.Equal("ﾐﾂｲｽﾐﾄﾓ" & Space(8), host.GinkoName)
        Assert.Equal("0123", host.SitenCode)
        Assert.Equal("00012345", host.KozaNo)
    End Sub

    ' 全角の依頼人名で 200 文字に満たない報告レコードも、FSEND には 200 バイトと改行だけが書かれる（改行の後に空白が付かない）。
    <Fact>
    Public Sub ReportRecordWithFullWidthNameIsWrittenAsOneLine()
        Dim rec As String = "1" & "11" & "0" & "1234567890" & "030205" & "  " & "20240101" &
                            "株式会社テスト" & Space(26) & "0009" & "ﾐﾂｲｽﾐﾄﾓ" & Space(8) & "0123" & Space(15) & "1" & "00012345"
        rec = rec & New String("0"c, 200 - AnsiUtils.AnsiLenB(rec))
        Dim host As New cdz_GSM.HOKOKU_HOST
        Assert.True(cdz_GSM.pffs_SyokaiToken(rec, host))
        ' Dumy2 is set to two spaces before the record is written back.
        host.Dumy2 = Space(2)
        Dim fsend As String = Path.Combine(Path.GetTempPath(), "FSEND_" & Guid.NewGuid().ToString("N"))

        Assert.True(cdz_GSM.pffs_CngAnsyo(host, fsend))

        ' 200 bytes of record plus CRLF gives 202 bytes, with nothing after the line break.
        Assert.Equal(202L, New FileInfo(fsend).Length)
        ' Read back with the default encoding, the file is exactly one line, equal to rec.
        Assert.Equal({rec}, File.ReadAllLines(fsend, Text.Encoding.Default))
    End Sub
End Class
