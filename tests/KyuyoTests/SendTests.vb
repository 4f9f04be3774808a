' 送信（FM_KYM05）と照会（FM_KYM06）: センター（代替）へ送った振込先と合計が、照会でＷテーブルに戻る。
' 暗証違いはセンターが受け付けず 1 が返り、FRECEIVE は残らない。
Imports System.IO
Imports Mono.Data.Sqlite
Imports FTRLibrary.PCBank.FBWCommon
Imports Fbw_Kyuyo

Public Class SendTests

    Private Const Owner As String = "00000000001234"

    ' 一時フォルダに DB とセンターの設定を作り、2 明細の給与ファイル（処理状態 2）を入れる
    Private Shared Function Setup() As String
        Dim db As String = TestDb.NewMainDb()
        Dim dir As String = Path.GetDirectoryName(db)
        cdz_Common.vgs_UserID = "test"
        cdz_Common.vgs_Path = dir & Path.DirectorySeparatorChar
        cdz_Common.vgs_MainDBName = db
        cdz_Common.vgs_DBName = db
        cdz_Common.vgs_CenterPath = Path.Combine(dir, "Center")
        Directory.CreateDirectory(cdz_Common.vgs_CenterPath)
        File.WriteAllText(Path.Combine(cdz_Common.vgs_CenterPath, "centers.txt"), "0801," & Owner & ",111111,222222,333333" & vbCrLf)
        cdz_Common.vgo_DB = New DB.Database(cdz_Common.pffs_ConnStr(db))
        MessageService.Silent = True
        Using con As New SqliteConnection("Data Source=" & db)
            con.Open()
            Using cmd As SqliteCommand = con.CreateCommand()
                cmd.CommandText = "INSERT INTO 通信情報TBL (センター識別, 銀行センター確認コード, 相手センター名, 使用電話番号) VALUES (1, '0801', 'FBW', '0300000000');" &
                    "INSERT INTO 口座名義TBL (銀行センター確認コード, 当方センター確認コード, 銀行コード, 支店コード, 科目コード, 口座番号) VALUES ('0801', '" & Owner & "', '0009', '123', 1, '0007654321');" &
                    "INSERT INTO 振込HTTBL (種別名, 処理状態, 種別コード, 依頼人コード, 依頼人名カナ, 取組日, 仕向銀行コード, 仕向銀行名カナ, 仕向支店コード, 仕向支店名カナ, " &
                    "預金種目, 口座番号, データ送信件数, データ合計件数, 合計金額, 銀行センター確認コード, 当方センター確認コード, 作成日) " &
                    "VALUES ('給与', 2, 11, '0000012345', 'ABC SHOJI', '2030-04-25 00:00:00', '0009', 'FBW BANK', '123', 'HONTEN', 1, '7654321', 2, 2, 400000, '0801', '" & Owner & "', '2030-04-01 00:00:00');" &
                    "INSERT INTO 給賞DTBL (ファイル識別番号, 被仕向銀行コード, 被仕向銀行名カナ, 被仕向支店コード, 被仕向支店名カナ, 預金種目, 口座番号, 預金者名カナ, 振込金額, 新規コード, 社員コード, 所属コード) VALUES " &
                    "(last_insert_rowid(), '0005', 'OTHER BANK', '001', 'EKIMAE', 1, '0000001', 'YAMADA TARO', 250000, 0, '1001', '10');" &
                    "INSERT INTO 給賞DTBL (ファイル識別番号, 被仕向銀行コード, 被仕向銀行名カナ, 被仕向支店コード, 被仕向支店名カナ, 預金種目, 口座番号, 預金者名カナ, 振込金額, 新規コード, 社員コード, 所属コード) " &
                    "SELECT ファイル識別番号, '0009', 'FBW BANK', '123', 'HONTEN', 2, '0000002', 'SUZUKI HANAKO', 150000, 0, '1002', '20' FROM 給賞DTBL"
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Return db
    End Function

    ' 送信後の FM_KYS05（送信済み一覧）は閉じる
    Private Shared Sub CloseSentList(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms
            If f.Name = "FM_KYS05" AndAlso f.Visible Then f.Close() : Exit For
        Next
    End Sub

    <Fact>
    Public Sub SentPayeesComeBackByInquiry()
        Dim db As String = Setup()

        Dim send As New FM_KYM05
        send.Show()
        send.otxt_TsuushinPass.Text = "111111"
        send.otxt_SoushinPass.Text = "222222"
        send.otxt_CycleCD.Text = "01"
        ' Mono の DataGridView は BindingSource の DataSource 差し替えで列値を取り直さない（../shared/tm/blockers.md 1）
        send.odbg_Ichiran_KYM4.DataSource = Nothing
        send.odbg_Ichiran_KYM4.DataSource = send.odat_Ichiran_KYM4
        AddHandler Application.Idle, AddressOf CloseSentList
        Try
            send.m_Send_Click(Nothing, Nothing)
        Finally
            RemoveHandler Application.Idle, AddressOf CloseSentList
        End Try

        Dim inq As New FM_KYM06
        inq.Show()
        inq.ocbo_Center.SelectedIndex = 0
        inq.ocbo_TouCenter.SelectedIndex = 0
        inq.ocbo_Shubetu.SelectedIndex = 0
        inq.ocbo_How.SelectedIndex = 1                  '全明細
        inq.otxt_TsuushinPass.Text = "111111"
        inq.otxt_SoushinPass.Text = "222222"
        inq.m_Syokai_Click(Nothing, Nothing)

        Using con As New SqliteConnection("Data Source=" & db)
            con.Open()
            Using cmd As SqliteCommand = con.CreateCommand()
                cmd.CommandText = "SELECT group_concat(trim(預金者名カナ) || ':' || 振込金額, ',') FROM (SELECT * FROM W給賞DTBL ORDER BY 口座番号)"
                Assert.Equal("YAMADA TARO:250000,SUZUKI HANAKO:150000", cmd.ExecuteScalar())
                cmd.CommandText = "SELECT データ合計件数 || '/' || 合計金額 || '/' || trim(依頼人コード) FROM W振込HTTBL"
                Assert.Equal("2/400000/0000012345", cmd.ExecuteScalar())
                cmd.CommandText = "SELECT サービス名 || '/' || 合計件数 || '/' || 合計金額 || '/' || 通信結果 FROM 通信履歴TBL ORDER BY ID LIMIT 1"
                Assert.Equal("221/2/400000/通信正常", cmd.ExecuteScalar())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefusedAndLeavesNoReceiveFile()
        Setup()
        File.WriteAllText(cdz_Common.vgs_Path & "FRECEIVE", "前回の受信")
        Dim req As New FileSend.Send_Global
        req.ServiceNum = "222"
        req.CenterCode1 = "0801"
        req.CenterCode2 = Owner
        req.PassWord1 = "111111"
        req.PassWord2 = "999999"

        Assert.Equal(1, FileSend.pffs_FileSend(Nothing, req))
        Assert.False(File.Exists(cdz_Common.vgs_Path & "FRECEIVE"))
    End Sub

End Class
