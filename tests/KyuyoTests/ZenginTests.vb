' 給与振込ファイル（FSEND）の作成: DB の 1 ヘッダ・2 明細を全銀 120 バイトレコードへ変換する（半角カナは Shift_JIS で 1 バイト）。
Imports System.IO
Imports Mono.Data.Sqlite
Imports Fbw_Kyuyo

Public Class ZenginTests

    <Fact>
    Public Sub SalaryFileBecomesZenginRecords()
        Dim dbFile As String = TestDb.NewMainDb()
        Dim fileNo As Long
        Using con As New SqliteConnection("Data Source=" & dbFile)
            con.Open()
            Using cmd As SqliteCommand = con.CreateCommand()
                ' The header has 種別コード 11, two data rows and a total of 400000 (250000 + 150000).
                ' The trailer record checked below must repeat these values.
                cmd.CommandText = "INSERT INTO 振込HTTBL (種別名, 処理状態, 種別コード, 依頼人コード, 依頼人名カナ, 取組日, " &
                    "仕向銀行コード, 仕向銀行名カナ, 仕向支店コード, 仕向支店名カナ, 預金種目, 口座番号, データ送信件数, データ合計件数, 合計金額) " &
                    "VALUES ('給与', 2, 11, '0000012345', 'ｴｰﾋﾞｰｼｰ ｼｮｳｼﾞ', '2024-04-25 00:00:00', '0009', 'ｴﾌﾋﾞｰ', '123', 'ﾎﾝﾃﾝ', 1, '7654321', 2, 2, 400000)"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "SELECT last_insert_rowid()"
                ' last_insert_rowid is the new header's ファイル識別番号. It links the two detail rows and
                ' becomes DBfno.
                fileNo = CLng(cmd.ExecuteScalar())
                cmd.CommandText = "INSERT INTO 給賞DTBL (ファイル識別番号, 被仕向銀行コード, 被仕向銀行名カナ, 被仕向支店コード, 被仕向支店名カナ, " &
                    "預金種目, 口座番号, 預金者名カナ, 振込金額, 新規コード, 社員コード, 所属コード) VALUES " &
                    "(@f, '0005', 'ｱｻﾋ', '001', 'ｴｷﾏｴ', 1, '0000001', 'ﾔﾏﾀﾞ ﾀﾛｳ', 250000, 0, '1001', '10'), " &
                    "(@f, '0009', 'ｴﾌﾋﾞｰ', '123', 'ﾎﾝﾃﾝ', 2, '0000002', 'ｽｽﾞｷ ﾊﾅｺ', 150000, 0, '1002', '20')"
                cmd.Parameters.AddWithValue("@f", fileNo)
                cmd.ExecuteNonQuery()
            End Using
        End Using

        Dim info As New CDZ_FLC.InfoDBZEN
        info.DBName = dbFile
        ' Syubetu matches the header's 種別コード. RecSize 120 with flgCRLF 1 gives 122 bytes per
        ' record, and flgEOF 0 adds nothing after the last record; the length check below confirms
        ' both.
        info.Syubetu = 11
        info.DBfno = CInt(fileNo)
        info.FileName = Path.Combine(Path.GetDirectoryName(dbFile), "FSEND")
        info.RecSize = 120
        info.flgCRLF = 1
        info.flgEOF = 0
        Dim errMsg As String = ""

        ' A return of 0 is success; errMsg would hold the reason otherwise.
        Assert.Equal(0, CDZ_FLC.pffs_ChangeDBtoZEN(info, 0, 0, errMsg))

        ' 5 レコード × (120 バイト + CRLF)。文字位置 = バイト位置として下で照合する。
        Dim bytes() As Byte = File.ReadAllBytes(info.FileName)
        ' Header, two data records, trailer and end make 5 records: 5 × 122 = 610 bytes.
        Assert.Equal(5 * 122, bytes.Length)
        Dim lines(4) As String
        For i As Integer = 0 To 4
            ' Code page 932 decodes each half-width kana as one character from one byte, so
            ' Substring positions equal byte positions.
            lines(i) = System.Text.Encoding.GetEncoding(932).GetString(bytes, i * 122, 120)
            Assert.Equal(vbCrLf, System.Text.Encoding.ASCII.GetString(bytes, i * 122 + 120, 2))
        Next
        ' Header fields add up to 1+2+1+10+40+4+4+15+3+15+1+7+17 = 120. The 取組日 2024-04-25 becomes
        ' "0425".
        Assert.Equal("1" & "11" & "0" & "0000012345" & "ｴｰﾋﾞｰｼｰ ｼｮｳｼﾞ".PadRight(40) & "0425" &
                     "0009" & "ｴﾌﾋﾞｰ".PadRight(15) & "123" & "ﾎﾝﾃﾝ".PadRight(15) & "1" & "7654321" & Space(17), lines(0))
        ' Data fields add up to 1+4+15+3+15+4+1+7+30+10+1+10+10+9 = 120. The name starts at byte
        ' 50 and the amount at byte 80, which the second record's checks rely on. 社員コード 1001
        ' becomes "0000001001".
        Assert.Equal("2" & "0005" & "ｱｻﾋ".PadRight(15) & "001" & "ｴｷﾏｴ".PadRight(15) & "0000" & "1" & "0000001" &
                     "ﾔﾏﾀﾞ ﾀﾛｳ".PadRight(30) & "0000250000" & "0" & "0000001001" & "0000000010" & Space(9), lines(1))
        Assert.Equal("ｽｽﾞｷ ﾊﾅｺ".PadRight(30), lines(2).Substring(50, 30))
        Assert.Equal("0000150000", lines(2).Substring(80, 10))
        ' Trailer: "8", a count of 2 in six digits, 400000 in twelve digits, and 101 spaces,
        ' making 1+6+12+101 = 120.
        Assert.Equal("8" & "000002" & "000000400000" & Space(101), lines(3))
        Assert.Equal("9" & Space(119), lines(4))
    End Sub

End Class
