' 合計報告の承認: 結果画面 FM_IKM09（= FM_SIM10）からの承認は報告の種別とその承認のサービスでセンターへ行き、
' 承認後の結果画面 FM_IKM11（= FM_SIM12）のプリントは利用者の照会内容で合計報告一覧（AR_IK008）を印刷する
Imports System.IO
Imports Fbw_Kyuyo
Imports Fbw_Kyuyo.My.MyProject

Public Class ApprovalTests

    Private ReadOnly DbFile As String = NewFilesDb()

    ' 賞与ファイルの合計報告を照会して承認すると、センターの承認記録は種別 12 とサービス 235（照会 234 の次）。
    ' 結果画面のプリントには賞与振込の行が振込指定日と総合計付きで載る
    <Fact>
    Public Sub BonusReportIsApprovedAsBonus()
        Dim home As String = Path.Combine(Path.GetDirectoryName(DbFile), "001")
        Directory.CreateDirectory(Path.Combine(home, Now.ToString("yyyyMMdd")))
        ' Both lines are exactly 120 characters (1+2+1+10+40+4+4+15+3+15+1+7+17 and 1+6+12+101).
        ' Their 0628, 1234567, 000001 and 000000300000 are what the print below is expected to
        ' show as 06/28, 1234567, 1件 and 300,000.
        File.WriteAllLines(Path.Combine(home, Now.ToString("yyyyMMdd"), "23_000000000.dat"), {
            "1120" & "0000012345" & "ABC SHOJI".PadRight(40) & "0628" & "0009" & "FBW BANK".PadRight(15) & "123" & "HONTEN".PadRight(15) & "1" & "1234567" & Space(17),
            "8" & "000001" & "000000300000" & Space(101)})
        Dim f As FM_IKM08 = TotalReportScreen()
        f.ocob_Syokai.SelectedIndex = 1     '賞与振込
        f.otxt_Ansyo.Text = "111111"
        Click(f, "ocsc_Access_0_Click")
        Dim l As FM_SIM10 = Forms.FM_SIM10
        l.otxt_DataNo.Text = "1"
        l.otxt_Tusin.Text = "111111"
        l.otxt_Syonin.Text = "333333"
        Click(l, "ocsc_Access_0_Click")
        ' Single fails unless the approval file holds exactly one line, so a second approval
        ' record would also fail the test here.
        Dim approval As String = File.ReadAllLines(Path.Combine(home, "承認.txt")).Single()
        Assert.StartsWith("112", approval)
        Assert.EndsWith(" 235", approval)
        Click(Forms.FM_SIM12, "ossc_TotalReport_0_Click")
        Dim text As String = Printed()
        Assert.Contains("賞与振込 0000012345 ABC SHOJI FBW BANK HONTEN 普通 1234567 06/28 1 300,000 済", text)
        Assert.Contains("合計 1件 300,000円", text)
        Click(f, "ocsc_Access_0_Click")     '承認の後の合計報告は承認済
        ' 報告状況 is compared as text through CStr, so a stored 1 of any numeric type passes.
        Assert.Equal("1", CStr(Scalar(DbFile, "SELECT 報告状況 FROM 合計報告TBL")))
    End Sub

End Class
