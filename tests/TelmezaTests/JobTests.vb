' 個人地方税の業務: 出荷スクリプトから作ったDBで、Main と同じ起動処理の後、画面を本来の手順で開き、画面の処理を呼ぶ。
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports Mono.Data.Sqlite
Imports FTRLibrary.PCBank.FBWCommon
Imports Fbw_Telmeza

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
<Assembly: TelmezaTests.StrayMessageBoxes>

''' <summary>共通の下ごしらえ: DBの作成、起動処理、行の投入、画面の非公開処理の呼び出し。</summary>
Friend Module Tm
    ''' <summary>
    ''' Path of the main database that Boot copies in. Sql uses it whenever no other file is given.
    ''' </summary>
    Friend Db As String
    ''' <summary>思わぬ MsgBox（画面の Catch が出す、StrayMessageBoxes が閉じる）と処理されない例外の中身。テストは Stray が空であることを確かめる。</summary>
    Friend ReadOnly Stray As List(Of String) = StrayMessageBoxes.Stray
    ''' <summary>
    ''' Guarded keeps the ThreadException handler attached only once per process.
    ''' </summary>
    Private Guarded As Boolean

    ''' <summary>設定の作業フォルダ（Data）に出荷スクリプトの新しいDBを置き、Main と同じ順に起動処理を通す（画面は出さない）。</summary>
    Friend Sub Boot()
        ' The previous test's connection is closed first, because its Data folder is deleted
        ' below.
        If cdz_Common.vgo_DB IsNot Nothing Then cdz_Common.vgo_DB.Close()
        ' Forms left open by earlier tests are hidden so that OpenForms-based lookups such as
        ' OnDialog, which look only for visible forms, skip them.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Hide()
        Next
        ' 起動テストの ExitThread は開いている画面を捨てる: 画面が共有で持つ起動画面を作り直す
        If FM_SIM02.start_form.IsDisposed Then FM_SIM02.start_form = New FMZ_0001
        If FM_SIM03.start_form.IsDisposed Then FM_SIM03.start_form = New FMZ_0001
        If FM_SIM02.sortForm.IsDisposed Then FM_SIM02.sortForm = New FMZ_0005(3)
        Dim bin As String = AppDomain.CurrentDomain.BaseDirectory
        ' Working folders from earlier tests are removed, so print, centre and box files start
        ' empty and checks like GetFiles(...).Single() see only this test's output.
        For Each d As String In {"Data", "Print", "Center", "Box"}
            If Directory.Exists(Path.Combine(bin, d)) Then Directory.Delete(Path.Combine(bin, d), True)
        Next
        Directory.CreateDirectory(Path.Combine(bin, "Data"))
        Db = Path.Combine(bin, "Data", "FBW.mdb")
        ' The file named FBW.mdb receives the SQLite database built from db/main.sql.
        File.Copy(TestDb.NewMainDb(), Db)
        If Not Guarded Then
            ' Exceptions that reach the message loop are stored as text in Stray, so the tests'
            ' Assert.Empty(Stray) reports them.
            AddHandler Application.ThreadException, Sub(o, ea) Stray.Add(ea.Exception.ToString())
            Guarded = True
        End If
        Stray.Clear()
        ' Silent is set, and answers left queued by a previous test are dropped. Tests enqueue an
        ' answer just before an action that asks.
        MessageService.Silent = True
        MessageService.Answers.Clear()
        ' Setting each writable form property of My.Forms to Nothing makes the next access create
        ' a new default instance, so no screen state survives between tests.
        For Each p As PropertyInfo In GetType(Global.Fbw_Telmeza.My.MyProject.MyForms).GetProperties()
            If p.CanWrite AndAlso GetType(Form).IsAssignableFrom(p.PropertyType) Then p.SetValue(Global.Fbw_Telmeza.My.MyProject.Forms, Nothing)
        Next
        ' The startup routines run in the order Main uses. vgs_MdbPath is then pointed at the
        ' database name that pfss_Syoki set.
        cdz_Common.pfss_Syoki()
        cdz_SIM.pfss_SI_Syoki()
        cdz_aout.pfss_Set_Print()
        cdz_SIM.vgs_MdbPath = cdz_Common.vgs_DBName
    End Sub

    ''' <summary>
    ''' Each call opens its own connection and returns the first column of the first row, or Nothing
    ''' when there is none. SQLite integers come back as Long, hence values like 2L in the asserts.
    ''' </summary>
    Friend Function Sql(ByVal text As String, Optional ByVal file As String = Nothing) As Object
        Using c As New SqliteConnection("Data Source=" & If(file, Db))
            c.Open()
            Using cmd As New SqliteCommand(text, c)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>出金口座（ヘッダー）と納付先明細を入れ、ファイル識別番号を返す。明細は (市町村コード, 給与件数, 給与金額) ごと。</summary>
    Friend Function AddFile(ByVal memo As String, ByVal state As Integer, ByVal center As String, ParamArray rows()() As Object) As Integer
        ' 作成日 is now plus as many seconds as memo has characters, so "BB" is one second newer than
        ' "A". StartListsBothFilesAndMovesSentToDone relies on that order.
        Sql("INSERT INTO 個税HTTBL (種別名,ファイル内容,作成日,銀行センター確認コード,処理状態,種別コード,委託者コード,取引支店コード,納期限,納付月分," &
            "委託者名カナ,住所カナ,銀行コード,銀行名カナ,支店コード,支店名カナ,預金種目,口座番号,当方センター確認コード) VALUES " &
            "('個人地方税','" & memo & "',datetime('now','+" & memo.Length & " seconds'),'" & center & "'," & state & ",99,'1234567890','001','260710','2607'," &
            "'ﾃｽﾄ ｼｮｳｼﾞ','TOKYO','0009','ﾃｽﾄｷﾞﾝｺｳ','001','ﾎﾝﾃﾝ',1,'0012345','00000000000001')")
        ' The highest number is taken as the header just inserted.
        Dim no As Integer = CInt(Sql("SELECT max(ファイル識別番号) FROM 個税HTTBL"))
        For Each r As Object() In rows
            ' Each row is (code, count, amount). 合計 copies the 給与 values, 市町村民税 is amount×6\10 and
            ' 都道府県民税 is amount×4\10, so 4500 gives 2700 and 1800. The names become "S" & code and
            ' "A" & code.
            Sql("INSERT INTO 個税DTBL (ファイル識別番号,市町村コード,市町村名カナ,指定番号,給与件数,給与金額,合計件数,合計金額,人員,支払金額,市町村民税,都道府県民税,通番) VALUES (" &
                no & "," & r(0) & ",'S" & r(0) & "','A" & r(0) & "'," & r(1) & "," & r(2) & "," & r(1) & "," & r(2) & ",0,0," & CInt(r(2)) * 6 \ 10 & "," & CInt(r(2)) * 4 \ 10 & ",0)")
        Next
        ' Header totals are summed from the details, and both record counts are set to the number
        ' of rows. Rows {1, 1000} and {2, 2000} give 3 items, 3000 and count 2.
        Sql("UPDATE 個税HTTBL SET 給与合計件数=(SELECT sum(給与件数) FROM 個税DTBL WHERE ファイル識別番号=" & no & "),給与合計金額=(SELECT sum(給与金額) FROM 個税DTBL WHERE ファイル識別番号=" & no & "),合計件数=(SELECT sum(合計件数) FROM 個税DTBL WHERE ファイル識別番号=" & no &
            "),合計金額=(SELECT sum(合計金額) FROM 個税DTBL WHERE ファイル識別番号=" & no & "),データ合計件数=" & rows.Length & ",データ送信件数=" & rows.Length & " WHERE ファイル識別番号=" & no)
        Return no
    End Function

    ''' <summary>画面の（非公開の）処理を名前で呼ぶ。</summary>
    Friend Function Run(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Try
            ' Invoke wraps any exception in TargetInvocationException; rethrowing the inner one
            ' lets the test see the screen's own exception.
            Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(target, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>一覧の行を（ファイル識別番号で）選び、現在行にする。</summary>
    Friend Sub Pick(ByVal grid As DataGridView, ByVal key As String, ParamArray values() As Integer)
        ' Takes the rows whose key cell holds one of values. The first becomes the current cell
        ' and all are selected. With no match, rows(0) throws.
        Dim rows As DataGridViewRow() = grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Array.IndexOf(values, CInt(r.Cells(key).Value)) >= 0).ToArray()
        grid.CurrentCell = rows(0).Cells(0)
        For Each r As DataGridViewRow In rows
            r.Selected = True
        Next
    End Sub

    ''' <summary>一覧でファイルを選び、納付先明細（FM_SIM02）のタブへ移る。</summary>
    Friend Function OpenPayees(ByVal fileNo As Integer) As FM_SIM02
        Dim f As FM_SIM01 = Global.Fbw_Telmeza.My.MyProject.Forms.FM_SIM01
        f.Show()
        Pick(f.odbg_Ichiran, "ファイル識別番号", fileNo)
        ' Status button 1 moves to the payee tab, whose default instance is returned.
        Run(f, "ocmd_GamenStatus_Click", 1)
        Return Global.Fbw_Telmeza.My.MyProject.Forms.FM_SIM02
    End Function

    ''' <summary>センター 1 と 5 の通信情報、銀行センター（代替）の設定（暗証 111111/222222/333333）。</summary>
    Friend Sub Centres()
        ' Centres 1 and 5 both point to 当方 code 00000000000001. The three passwords serve the
        ' tests as 通信, 送信 and 承認 passwords, in that order.
        Sql("INSERT INTO 通信情報TBL (センター識別,銀行センター確認コード,相手センター名,使用電話番号) VALUES (1,'1','FBWセンター','0312345678'),(5,'5','旧センター','0399999999')")
        Directory.CreateDirectory(cdz_Common.vgs_CenterPath)
        File.WriteAllLines(Path.Combine(cdz_Common.vgs_CenterPath, "centers.txt"), {"1,00000000000001,111111,222222,333333", "5,00000000000001,111111,222222,333333"})
    End Sub

    ''' <summary>合計報告タブ（FM_SIM09）で、会社コード一覧の company 番目の会社の合計報告対象を照会する。</summary>
    Friend Sub AskTotalReport(ByVal company As Integer)
        Run(Global.Fbw_Telmeza.My.MyProject.Forms.FM_SIM01, "ocmd_GamenStatus_Click", 5)
        Dim t As FM_SIM09 = Global.Fbw_Telmeza.My.MyProject.Forms.FM_SIM09
        ' Index 0 picks the first centre and 当方 entry; company is the index in the company list.
        t.ocob_Sikibetu.SelectedIndex = 0
        t.ocbo_Toho.SelectedIndex = 0
        t.ocob_Kaisya.SelectedIndex = company
        t.otxt_Ansyo.Text = "111111"
        Run(t, "ocsc_Access_0_Click", Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>送信済みの1ファイル（市町村 code に給与3件 4,500円）をセンターに置き、照会タブ（FM_SIM06）で全明細を照会する。</summary>
    Friend Function Inquire(Optional ByVal code As Integer = 131016) As FM_SIM07
        ' Centres, one account and a sent file must exist first, or the inquiry has nothing to
        ' return.
        Centres()
        Sql("INSERT INTO 口座名義TBL (銀行センター確認コード,当方センター確認コード,銀行コード,銀行名カナ,支店コード,支店名カナ,科目コード,口座番号,口座名カナ) VALUES ('1','00000000000001','0009','ﾃｽﾄｷﾞﾝｺｳ','001','ﾎﾝﾃﾝ',1,'0000012345','ﾃｽﾄｼｮｳｼﾞ')")
        Send(AddFile("A", 2, "1", {code, 3, 4500}))
        Run(Global.Fbw_Telmeza.My.MyProject.Forms.FM_SIM01, "ocmd_GamenStatus_Click", 4)
        Dim q As FM_SIM06 = Global.Fbw_Telmeza.My.MyProject.Forms.FM_SIM06
        q.ocbo_Center.SelectedIndex = 0
        q.ocbo_TouCenter.SelectedIndex = 0
        q.ocbo_How.SelectedIndex = 1
        q.otxt_TsuushinPass.Text = "111111"
        q.otxt_SoushinPass.Text = "222222"
        Run(q, "ocsc_ToolButton_Click", 0)
        Return Global.Fbw_Telmeza.My.MyProject.Forms.FM_SIM07
    End Function

    ''' <summary>送信タブ（FM_SIM05）でファイルを選び、暗証とサイクル番号を入れて送信する。センターが受けた記録を返す。</summary>
    Friend Function Send(ParamArray files() As Integer) As String()
        Dim f As FM_SIM01 = Global.Fbw_Telmeza.My.MyProject.Forms.FM_SIM01
        f.Show()
        Run(f, "ocmd_GamenStatus_Click", 3)
        Dim s As FM_SIM05 = Global.Fbw_Telmeza.My.MyProject.Forms.FM_SIM05
        Pick(s.odbg_ichiran, "ファイル識別番号", files)
        s.otxt_TsuushinPass.Text = "111111"
        s.otxt_SoushinPass.Text = "222222"
        s.otxt_CycleCD.Text = "01"
        ' FM_SIS05 opens during the send. Its button is pressed on Idle so the send carries on.
        OnDialog(Of FM_SIS05)(Sub(d) Run(d, "ocsc_ToolButton_Click", Nothing, EventArgs.Empty))
        Run(s, "ocsc_ToolButton_Click", 2)
        ' What the centre received is found as a 25_*.dat file anywhere under the centre folder.
        ' With no such file, as when the send is refused, an empty array is returned.
        Dim got As String() = Directory.GetFiles(cdz_Common.vgs_CenterPath, "25_*.dat", SearchOption.AllDirectories)
        Return If(got.Length = 0, New String() {}, File.ReadAllLines(got.Single()))
    End Function

    Friend Function Count(ByVal table As String, Optional ByVal where As String = "1=1") As Integer
        Return CInt(Sql("SELECT count(*) FROM " & table & " WHERE " & where))
    End Function
    ''' <summary>次に開くモーダル画面 T で act を実行する（ShowDialog の中の Idle で）。開いたままなら閉じる。</summary>
    Friend Sub OnDialog(Of T As Form)(ByVal act As Action(Of T))
        ' h is declared before it is assigned, so the lambda can remove itself.
        Dim h As EventHandler = Nothing
        h = Sub(s, e)
                ' Only a visible T counts, so hidden instances left over are ignored. Until T
                ' shows, each Idle returns at once.
                Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                If f Is Nothing Then Return
                ' The handler is removed before act runs, so a later Idle inside act cannot start
                ' it again.
                RemoveHandler Application.Idle, h
                act(f)
                ' If act left the form open, closing it ends ShowDialog, and the action that
                ' opened it returns.
                If f.Visible Then f.Close()
            End Sub
        AddHandler Application.Idle, h
    End Sub

    ''' <summary>口座検索（FMZ_0003）で選ぶ口座と、出金口座の入力。</summary>
    Friend Sub FillHeader(ByVal d As FM_SIS01, ByVal due As String())
        ' vgu_Com_K is filled with the account the search dialog FMZ_0003 would otherwise supply.
        cdz_SIM.vgu_Com_K = New cdz_SIM.vgu_Com_Kouza With {.vgs_BankCd = "0009", .vgs_BankNmKana = "ﾃｽﾄｷﾞﾝｺｳ", .vgs_SitenCd = "001", .vgs_SitenNmKana = "ﾎﾝﾃﾝ",
            .vgs_KamokuCd = 1, .vgs_KouzaNo = "0012345", .vgs_KouzaNmKana = "ﾃｽﾄｼｮｳｼﾞ", .vgs_BankKakuninCd = "1", .vgs_TohoKakuninCd = "00000000000001"}
        d.olbl_Kouza_no.Text = "12345"
        d.otxt_jyusyo_kana.Text = "ﾄｳｷｮｳﾄ"
        d.ocbo_KaisyaCode.Text = "1234567890"
        ' due holds year, month and day of 納期限, so {"26", "7", "10"} is stored as "260710". Empty
        ' strings leave 納期限 unset.
        d.otxt_Kigen_0.Text = due(0) : d.otxt_Kigen_1.Text = due(1) : d.otxt_Kigen_2.Text = due(2)
        d.otxt_noufuym_0.Text = "26" : d.otxt_noufuym_1.Text = "7"
    End Sub
End Module
Public Class JobTests

    Private ReadOnly Forms As Global.Fbw_Telmeza.My.MyProject.MyForms = Global.Fbw_Telmeza.My.MyProject.Forms

    ' 起動（Main.Main）: 状態9（送信直後）は4（送信済）になり、FM_SIM01 が種別99の両ファイルを並べる
    <Fact>
    Public Sub StartListsBothFilesAndMovesSentToDone()
        Boot()
        AddFile("A", 1, "1", {131016, 1, 1000})
        ' State 9 is set on BB only; the test expects startup to turn it into 4.
        Dim b As Integer = AddFile("BB", 9, "1", {11002, 2, 2000})
        ' The test's own connection is closed; Main opens the database again during startup.
        cdz_Common.vgo_DB.Close()
        Dim listed As String = Nothing
        ' FM_SIM01 is what Main shows. The handler records the listed 内容 values, then ExitThread
        ' ends the message loop so Main.Main returns.
        OnDialog(Of FM_SIM01)(Sub(f)
                                  listed = String.Join(",", f.rec_ichiran.DataSource.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("ファイル内容"))))
                                  Application.ExitThread()
                              End Sub)
        Main.Main()
        ' BB comes first because AddFile made it one second newer.
        Assert.Equal("BB,A", listed)
        Assert.Equal(4L, Sql("SELECT 処理状態 FROM 個税HTTBL WHERE ファイル識別番号=" & b))
    End Sub

    ' コピーは明細ごと新しい番号（作成中）に写り、削除は明細ごと消える
    <Fact>
    Public Sub CopyAndDeleteFile()
        Boot()
        Dim a As Integer = AddFile("A", 2, "1", {131016, 1, 1000}, {11002, 2, 2000})
        Dim f As FM_SIM01 = Forms.FM_SIM01
        f.Show()
        Pick(f.odbg_Ichiran, "ファイル識別番号", a)
        ' Button 2 copies the selected file; button 3, further down, deletes the selected one.
        Run(f, "ocsc_ToolButton_Click", 2)
        Assert.Empty(Stray)
        Dim copy As Integer = CInt(Sql("SELECT max(ファイル識別番号) FROM 個税HTTBL"))
        Assert.NotEqual(a, copy)
        Assert.Equal(1, CInt(Sql("SELECT 処理状態 FROM 個税HTTBL WHERE ファイル識別番号=" & copy)))
        Assert.Equal(2, Count("個税DTBL", "ファイル識別番号=" & copy))
        ' 1000 + 2000 from the two copied details.
        Assert.Equal(3000, CInt(Sql("SELECT 合計金額 FROM 個税HTTBL WHERE ファイル識別番号=" & copy)))
        ' The original and the copy are both listed.
        Assert.Equal(2, f.odbg_Ichiran.Rows.Count)
        Pick(f.odbg_Ichiran, "ファイル識別番号", copy)
        Run(f, "ocsc_ToolButton_Click", 3)
        Assert.Equal(0, Count("個税HTTBL", "ファイル識別番号=" & copy))
        Assert.Equal(0, Count("個税DTBL", "ファイル識別番号=" & copy))
        Assert.Equal(1, f.odbg_Ichiran.Rows.Count)
    End Sub
    ' 新規の出金口座は納期限なしでは拒まれ（7078）、入れると作成中で登録される
    <Fact>
    Public Sub NewHeaderNeedsDueDate()
        Boot()
        Dim f As FM_SIM01 = Forms.FM_SIM01
        f.Show()
        Dim refused As Integer = -1
        OnDialog(Of FM_SIS01)(Sub(d)
                                  FillHeader(d, {"", "", ""})
                                  ' The first press has no due date and must be refused. The
                                  ' second, with 26/7/10, saves and closes the dialog.
                                  Run(d, "ocsc_ToolButton_Click", 0)
                                  refused = Count("個税HTTBL")
                                  Assert.Equal(7078, MessageService.LastMessageId)
                                  FillHeader(d, {"26", "7", "10"})
                                  Run(d, "ocsc_ToolButton_Click", 0)
                              End Sub)
        Run(f, "ocsc_ToolButton_Click", 0)
        ' Zero headers after the first press means nothing was saved.
        Assert.Equal(0, refused)
        Assert.Equal("260710", Sql("SELECT 納期限 FROM 個税HTTBL WHERE 処理状態=1 AND 委託者コード='1234567890'"))
        Assert.Equal(1, f.odbg_Ichiran.Rows.Count)
    End Sub

    ' 口座検索（FMZ_0003）は口座がないと確定を隠す。口座を登録して開き直すと、同じ画面に確定が戻る
    <Fact>
    Public Sub AccountSearchShowsConfirmAgainOnceAccountsExist()
        Boot()
        Dim k As FMZ_0003 = Forms.FMZ_0003
        k.Show()
        ' With no row in 口座名義TBL, the confirm button is hidden. The same instance is shown again
        ' after the insert.
        Assert.False(k.ocsc_ToolButton_0.Visible)
        k.Hide()
        Sql("INSERT INTO 口座名義TBL (銀行センター確認コード,当方センター確認コード,銀行コード,銀行名カナ,支店コード,支店名カナ,科目コード,口座番号,口座名カナ) VALUES ('1','00000000000001','0009','ﾃｽﾄｷﾞﾝｺｳ','001','ﾎﾝﾃﾝ',1,'0000012345','ﾃｽﾄｼｮｳｼﾞ')")
        k.Show()
        Assert.True(k.ocsc_ToolButton_0.Visible)
        k.Hide()
    End Sub

    ' 結合は新しいファイルに選んだファイルの明細をすべて写し、合計を足し直す（元は残る）
    <Fact>
    Public Sub MergeTwoFiles()
        Boot()
        Dim a As Integer = AddFile("A", 1, "1", {131016, 1, 1000})
        Dim b As Integer = AddFile("BB", 1, "1", {11002, 2, 2000}, {12025, 1, 500})
        Dim f As FM_SIM01 = Forms.FM_SIM01
        f.Show()
        ' Both files are selected; button 7 then merges them through FM_SIS01.
        Pick(f.odbg_Ichiran, "ファイル識別番号", a, b)
        OnDialog(Of FM_SIS01)(Sub(d)
                                  FillHeader(d, {"26", "7", "10"})
                                  Run(d, "ocsc_ToolButton_Click", 0)
                              End Sub)
        Run(f, "ocsc_ToolButton_Click", 7)
        Assert.Empty(Stray)
        Dim m As Integer = CInt(Sql("SELECT max(ファイル識別番号) FROM 個税HTTBL"))
        Assert.Equal(3, Count("個税DTBL", "ファイル識別番号=" & m))
        ' 1000 + 2000 + 500 = 3500 over the 3 copied details.
        Assert.Equal(3500, CInt(Sql("SELECT 合計金額 FROM 個税HTTBL WHERE ファイル識別番号=" & m)))
        ' a, b and the merged file make 3 headers, since the originals stay.
        Assert.Equal(3, Count("個税HTTBL"))
    End Sub

    ' 結合する選んだファイルのどれかに合計（トレーラー）がなければ、確認済のファイルを先に見ても結合しない（7002）
    <Fact>
    Public Sub MergeRefusesFileWithoutTotals()
        Boot()
        Dim a As Integer = AddFile("A", 1, "1", {131016, 1, 1000})
        Dim b As Integer = AddFile("BB", 2, "1", {11002, 2, 2000})
        ' a loses its 合計件数 while b stays confirmed; both are selected below.
        Sql("UPDATE 個税HTTBL SET 合計件数=NULL WHERE ファイル識別番号=" & a)
        Dim f As FM_SIM01 = Forms.FM_SIM01
        f.Show()
        Pick(f.odbg_Ichiran, "ファイル識別番号", a, b)
        Dim opened As Boolean = False
        Dim h As EventHandler = Sub(o, ea)
                                    Dim d As FM_SIS01 = Application.OpenForms.OfType(Of FM_SIS01)().FirstOrDefault(Function(x) x.Visible)
                                    If d Is Nothing Then Return
                                    opened = True
                                    MessageService.Answers.Enqueue(MsgBoxResult.No)      '保存しないで閉じる
                                    Run(d, "ocsc_toolButton_1_Click", Nothing, EventArgs.Empty)
                                End Sub
        AddHandler Application.Idle, h       '開かないはずの結合画面なので、OnDialog と違い最後に外す
        Try
            Run(f, "ocsc_ToolButton_Click", 7)
        Finally
            RemoveHandler Application.Idle, h
        End Try
        ' The merge dialog never opened, and message 7002 was shown instead.
        Assert.False(opened)
        Assert.Equal(7002, MessageService.LastMessageId)
        Assert.Equal(2, Count("個税HTTBL"))
    End Sub

    ' 納付先明細の行コピー・削除・金額クリアのたびに、ヘッダーの合計が明細から足し直される
    <Fact>
    Public Sub PayeeListCopyDeleteZero()
        Boot()
        Dim a As Integer = AddFile("A", 1, "1", {131016, 1, 1000}, {11002, 2, 2000})
        Dim m As FM_SIM02 = OpenPayees(a)
        Pick(m.odbg_Meisai, "市町村コード", 11002)
        ' Button 4 copies the 11002 row (2 items, 2000): 3 details, and 1000 + 2000 + 2000 = 5000.
        Run(m, "ocsc_ToolButton_Click", 4)
        Assert.Equal(3, Count("個税DTBL", "ファイル識別番号=" & a))
        Assert.Equal(5000L, Sql("SELECT 合計金額 FROM 個税HTTBL WHERE ファイル識別番号=" & a))
        Pick(m.odbg_Meisai, "市町村コード", 131016)
        ' Button 5 deletes the 131016 row: 5000 − 1000 = 4000, with 2 rows left.
        Run(m, "ocsc_ToolButton_Click", 5)
        Assert.Equal(0, Count("個税DTBL", "市町村コード=131016"))
        Assert.Equal("4000,2", Sql("SELECT 合計金額 || ',' || データ合計件数 FROM 個税HTTBL WHERE ファイル識別番号=" & a))
        ' Button 6 clears the amounts, so the total and the send count both become 0.
        Run(m, "ocsc_ToolButton_Click", 6)
        Assert.Equal("0,0", Sql("SELECT 合計金額 || ',' || データ送信件数 FROM 個税HTTBL WHERE ファイル識別番号=" & a))
        Assert.Empty(Stray)
    End Sub

    ' 納付先の新規入力。検査数字の違う市町村コードは拒まれ（7113）、正しいコードで登録されてヘッダー合計に入る
    <Fact>
    Public Sub PayeeEntryChecksMunicipalityCode()
        Boot()
        Dim a As Integer = AddFile("A", 1, "1", {11002, 2, 2000})
        Run(OpenPayees(a), "ocsc_ToolButton_Click", 2)
        Dim e As FM_SIM03 = Forms.FM_SIM03
        Assert.True(e.Visible)
        ' 131017 differs from the valid 131016 only in the last digit.
        e.otxt_SityoCd.Text = "131017"
        e.ocbo_Idou.SelectedIndex = 0
        e.otxt_Sitei.Text = "X1"
        e.otxt_Ken(0).Text = "2"
        e.otxt_Zei_0.Text = "5000"
        Run(e, "ocsc_ToolButton_Click", 0)
        Assert.Equal(7113, MessageService.LastMessageId)
        Assert.Equal(1, Count("個税DTBL"))
        e.otxt_SityoCd.Text = "131016"
        Run(e, "ocsc_ToolButton_Click", 0)
        Assert.Equal(5000L, Sql("SELECT 合計金額 FROM 個税DTBL WHERE 市町村コード=131016 AND 指定番号='X1'"))
        ' 2000 + 5000 = 7000, and 2 + 2 items = 4.
        Assert.Equal("7000,4", Sql("SELECT 合計金額 || ',' || 給与合計件数 FROM 個税HTTBL WHERE ファイル識別番号=" & a))
        Assert.Empty(Stray)
    End Sub

    ' 納付先がひとつのファイルでその納付先を削除すると、明細は消え、画面は新規入力になる
    <Fact>
    Public Sub DeleteTheOnlyPayee()
        Boot()
        Dim a As Integer = AddFile("A", 1, "1", {131016, 1, 1000})
        Dim m As FM_SIM02 = OpenPayees(a)
        Pick(m.odbg_Meisai, "市町村コード", 131016)
        ' Button 3 opens the current payee in FM_SIM03; its button 3 deletes it after the queued
        ' Yes.
        Run(m, "ocsc_ToolButton_Click", 3)
        MessageService.Answers.Enqueue(MsgBoxResult.Yes)
        Run(Forms.FM_SIM03, "ocsc_ToolButton_Click", 3)
        Assert.Equal(0, Count("個税DTBL", "ファイル識別番号=" & a))
        ' 1 is the new-entry state expected once the only payee is gone.
        Assert.Equal(1, cdz_SIM.vgs_jyotai_20)
        Assert.Empty(Stray)
    End Sub

    ' 検索（FMZ_0006）は市町村名カナの前方一致で納付先明細の現在行を移す
    <Fact>
    Public Sub SearchPayeeByKana()
        Boot()
        Dim m As FM_SIM02 = OpenPayees(AddFile("A", 1, "1", {131016, 1, 1000}, {11002, 2, 2000}, {12025, 1, 500}))
        OnDialog(Of FMZ_0006)(Sub(d)
                                  ' Names are "S" & code (S131016, S11002, S12025), so condition
                                  ' index 2 with "S110" matches only S11002.
                                  d.ocbo_jyoken.SelectedIndex = 2
                                  d.otxt_Pattern.Text = "S110"
                                  Run(d, "ocsc_ToolButton_Click", 0)
                                  Run(d, "ocsc_ToolButton_Click", 3)
                              End Sub)
        Run(m, "ocsc_ToolButton_Click", 7)
        Assert.Equal(11002, CInt(m.odbg_Meisai.CurrentRow.Cells("市町村コード").Value))
        Assert.Empty(Stray)
    End Sub

    ' 合計情報（FM_SIS06）は、明細の編集（行コピー）の後の給与件数・税額の合計を出す
    <Fact>
    Public Sub TotalsOfPayees()
        Boot()
        Dim m As FM_SIM02 = OpenPayees(AddFile("A", 1, "1", {131016, 1, 1000}, {11002, 2, 2000}))
        Pick(m.odbg_Meisai, "市町村コード", 11002)
        Run(m, "ocsc_ToolButton_Click", 4)
        Dim shown As String = Nothing
        OnDialog(Of FM_SIS06)(Sub(d)
                                  shown = d.olbl_Kensu_0.Text & "/" & d.olbl_Kingak_0.Text
                                  Run(d, "ocsc_ToolButton_Click", Nothing, EventArgs.Empty)
                              End Sub)
        Run(m, "ocsc_ToolButton_Click", 11)
        ' After copying the 11002 row, items are 1 + 2 + 2 = 5 and amounts 1000 + 2000 + 2000 =
        ' 5000.
        Assert.Equal("5/5,000", shown)
    End Sub

    ' 確認タブ（FM_SIM04）の確認で、ファイルは確認済（2）になり送信できる状態になる
    <Fact>
    Public Sub ConfirmFile()
        Boot()
        Dim a As Integer = AddFile("A", 1, "1", {131016, 1, 1000})
        Dim f As FM_SIM01 = Forms.FM_SIM01
        f.Show()
        Pick(f.odbg_Ichiran, "ファイル識別番号", a)
        Run(f, "ocmd_GamenStatus_Click", 2)
        Dim c As FM_SIM04 = Forms.FM_SIM04
        Assert.True(c.Visible)
        Run(c, "ossc_OK_Click", Nothing, EventArgs.Empty)
        Assert.Equal(2L, Sql("SELECT 処理状態 FROM 個税HTTBL WHERE ファイル識別番号=" & a))
        ' OK is disabled once the file is confirmed.
        Assert.False(c.ossc_OK.Enabled)
        Assert.Empty(Stray)
    End Sub

    ' 管理者キーを使う設定で確認・登録のキー入力が通らなくても、明細（FM_SIS03）を閉じた後の再表示は飛ばされない
    <Fact>
    Public Sub RefusedKeyDoesNotSkipNextRequery()
        Boot()
        ' The manager key is turned on, so the confirm below does not go through.
        cdz_SIM.vgs_KanriKey_Umu = 1
        Dim a As Integer = AddFile("A", 1, "1", {131016, 1, 1000})
        Dim f As FM_SIM01 = Forms.FM_SIM01
        f.Show()
        Pick(f.odbg_Ichiran, "ファイル識別番号", a)
        Run(f, "ocmd_GamenStatus_Click", 2)
        Dim c As FM_SIM04 = Forms.FM_SIM04
        Run(c, "ossc_OK_Click", Nothing, EventArgs.Empty)
        ' Total and state are set directly, since the refused confirm left the file unchanged.
        Sql("UPDATE 個税HTTBL SET 合計金額=2000, 処理状態=2")
        OnDialog(Of FM_SIS03)(Sub(d) Run(d, "ocsc_ToolButton_Click", 0))
        Run(c, "ocsc_ToolButton_Click", 2)
        Assert.Equal("2,000", c.olbl_Gou_Kin.Text)
        Run(c, "ocmd_GamenStatus_Click", 1)
        Sql("UPDATE 個税HTTBL SET 合計金額=3000")
        OnDialog(Of FM_SIS03)(Sub(d) Run(d, "ocsc_ToolButton_Click", 0))
        ' The second round proves the refused key left no flag behind: the new total 3000 must
        ' show as well.
        Run(c, "ocsc_ToolButton_Click", 2)
        Assert.Equal("3,000", c.olbl_Gou_Kin.Text)
        Assert.Equal(2L, Sql("SELECT 処理状態 FROM 個税HTTBL"))
    End Sub

    ' 同じセンターの2ファイルを1つの全銀ファイル（FL全銀個税情報）で送る。送信後は送信済（4）、転送状態は未転送に戻る
    <Fact>
    Public Sub SendTwoFilesToCentre()
        Boot()
        Centres()
        Dim a As Integer = AddFile("A", 2, "1", {131016, 1, 1000})
        Dim b As Integer = AddFile("BB", 2, "1", {11002, 2, 2000})
        ' Both files are marked as transferred so the test can check that sending resets them.
        Sql("UPDATE 個税HTTBL SET 転送状態=1, 転送日時='2026-12-01 10:00:00'")
        Dim recs As String() = Send(a, b)
        ' The first file's records are: header "1" "99" "0"; data "2" with 131016; trailer "8",
        ' count 000001 and amount 000000001000. The second file's data record begins "2011002",
        ' its code zero-padded to six digits.
        Assert.Equal("1990", recs(0).Substring(0, 4))
        Assert.Equal("2131016", recs(1).Substring(0, 7))
        Assert.Equal("8000000100000001000", recs(2).Substring(0, 19))
        Assert.Equal("2011002", recs(4).Substring(0, 7))
        Assert.StartsWith("9", recs.Last())
        Assert.Equal(2, Count("個税HTTBL", "処理状態=4"))
        Assert.Equal(2, Count("個税HTTBL", "転送状態=0 AND 転送日時 IS NULL"))
        Assert.Empty(Stray)
    End Sub

    ' 送信: 銀行センターの違うファイルは一緒に送れない（7107）
    <Fact>
    Public Sub SendRefusesFilesOfDifferentCentres()
        Boot()
        Centres()
        ' The second file belongs to centre "5", which makes the send refused and no 25_*.dat file
        ' written.
        Dim recs As String() = Send(AddFile("A", 2, "1", {131016, 1, 1000}), AddFile("BB", 2, "5", {11002, 2, 2000}))
        Assert.Equal(7107, MessageService.LastMessageId)
        Assert.Empty(recs)
        Assert.Equal(2, Count("個税HTTBL", "処理状態=2"))
    End Sub

    ' 送信: センター識別5は旧様式（ヘッダーの種別コード 91、サービス 257）で送る
    <Fact>
    Public Sub SendToCentre5UsesOldLayout()
        Boot()
        Centres()
        Dim recs As String() = Send(AddFile("A", 2, "5", {131016, 1, 1000}))
        ' Header 種別コード 91, as the older layout uses.
        Assert.Equal("1910", recs(0).Substring(0, 4))
        Assert.Equal(257L, Sql("SELECT サービス名 FROM 通信履歴TBL"))
    End Sub

    ' 送信記録票・合計票の自動出力が設定されていれば、送信の後に送信記録票（AR_TU002）と総合振込依頼書（AR_TU004）を印字する
    <Fact>
    Public Sub AutoPrintAfterSend()
        Boot()
        Centres()
        Sql("UPDATE オプション機能設定情報TBL SET 送信記録票自動出力設定有無='1', データ伝送用の合計票自動出力有無=1")
        cdz_aout.pfss_Set_Print()
        Send(AddFile("A", 2, "1", {131016, 3, 4500}))
        ' Each printed file is tagged with the first 8 characters of its name. Both reports must
        ' show the sent total, 4,500.
        Dim printed As String() = Directory.GetFiles(cdz_Common.vgs_PrintPath).Select(Function(p) Path.GetFileName(p).Substring(0, 8) & ":" & File.ReadAllText(p)).ToArray()
        Assert.Equal({"AR_TU002", "AR_TU004"}, printed.Select(Function(p) p.Substring(0, 8)).OrderBy(Function(n) n))
        Assert.All(printed, Sub(p) Assert.Contains("4,500", p))
    End Sub

    ' 照会の受信ファイル（ヘッダー・データ・トレーラー・エンド）は照会用の表の各列に入り、照会結果（FM_SIM07）が開く
    <Fact>
    Public Sub InquiryParsesEachRecordKind()
        Boot()
        Assert.True(Inquire().Visible)
        ' The file sent by Inquire had 3 items and 4500. Its taxes are 4500×6\10 = 2700 and
        ' 4500×4\10 = 1800.
        Assert.Equal("1|99|1234567890|260710|2607|ﾃｽﾄ ｼｮｳｼﾞ|3|4500|1|4500", Sql("SELECT データ区分1||'|'||種別コード||'|'||委託者コード||'|'||納期限||'|'||納付月分||'|'||trim(委託者名カナ)||'|'||給与合計件数||'|'||給与合計金額||'|'||データ合計件数||'|'||合計金額 FROM W個税HTTBL"))
        Assert.Equal("2|131016|S131016|A131016|3|4500|3|4500|2700|1800", Sql("SELECT データ区分2||'|'||市町村コード||'|'||trim(市町村名)||'|'||trim(指定番号)||'|'||給与件数||'|'||給与金額||'|'||合計件数||'|'||合計金額||'|'||市町村民税||'|'||都道府県民税 FROM W個税DTBL"))
        ' The received file is gone once it has been read into the tables.
        Assert.False(File.Exists(cdz_Common.vgs_Path & "FRECEIVE"))
        Assert.Empty(Stray)
    End Sub

    ' 何も送っていない日の照会はエンドだけを取り込んで照会結果（FM_SIM07）を開く。2 明細のファイルを送った後の照会の
    ' 履歴（Rireki.log）の件数・金額は、最後の明細のものでなく、トレーラーの合計
    <Fact>
    Public Sub InquiryOfNothingThenOfTwoPayees()
        Boot()
        Centres()
        Sql("INSERT INTO 口座名義TBL (銀行センター確認コード,当方センター確認コード,銀行コード,銀行名カナ,支店コード,支店名カナ,科目コード,口座番号,口座名カナ) VALUES ('1','00000000000001','0009','ﾃｽﾄｷﾞﾝｺｳ','001','ﾎﾝﾃﾝ',1,'0000012345','ﾃｽﾄｼｮｳｼﾞ')")
        Dim ask As Action = Sub()
                                Run(Forms.FM_SIM01, "ocmd_GamenStatus_Click", 4)
                                Dim q As FM_SIM06 = Forms.FM_SIM06
                                q.ocbo_Center.SelectedIndex = 0
                                q.ocbo_TouCenter.SelectedIndex = 0
                                q.ocbo_How.SelectedIndex = 1
                                q.otxt_TsuushinPass.Text = "111111"
                                q.otxt_SoushinPass.Text = "222222"
                                Run(q, "ocsc_ToolButton_Click", 0)
                            End Sub
        ' The first inquiry comes before any send, so only the end record arrives and the work
        ' table stays empty.
        ask()
        Assert.Equal(0, Count("W個税HTTBL"))
        Assert.True(Forms.FM_SIM07.Visible)
        Assert.Empty(Stray)
        Send(AddFile("A", 2, "1", {131016, 3, 4500}, {11002, 1, 500}))
        ask()
        ' The last log line for FM_SIM06 is split on tabs. Fields 6 and 7 hold 2 data records and
        ' 4500 + 500 = 5000; the last detail alone would give 1 and 500.
        Dim last As String() = File.ReadAllLines(Path.Combine(TraceLog.LogFolder, RirekiLog.FileName)).Last(Function(l) l.Contains(vbTab & "FM_SIM06" & vbTab)).Split(CChar(vbTab))
        Assert.Equal({"0", "2", "5000"}, {last(4), last(6), last(7)})
        Assert.Empty(Stray)
    End Sub

    ' 照会結果のプリント（全明細、AR_SI004）と、明細画面（FM_SIM08）のプリント
    <Fact>
    Public Sub InquiryResultPrints()
        Boot()
        Dim r As FM_SIM07 = Inquire()
        OnDialog(Of FMZ_0004)(Sub(d)
                                  d.ocbo_How.SelectedIndex = 1
                                  Run(d, "ocsc_ToolButton_Click", 0)
                              End Sub)
        ' Button 2 prints every detail through FMZ_0004 in mode 1. Button 0 opens FM_SIM08, whose
        ' button 1 prints again, so two AR_SI004 files appear.
        Run(r, "ocsc_ToolButton_Click", 2)
        Run(r, "ocsc_ToolButton_Click", 0)
        Run(Forms.FM_SIM08, "ocsc_ToolButton_Click", 1)
        Dim printed As String() = Directory.GetFiles(cdz_Common.vgs_PrintPath, "AR_SI004_*").Select(Function(p) File.ReadAllText(p)).ToArray()
        Assert.Equal(2, printed.Length)
        Assert.All(printed, Sub(p)
                                Assert.Contains("131016", p)
                                Assert.Contains("4,500", p)
                            End Sub)
        Assert.Empty(Stray)
    End Sub

    ' ファイルポストへの転送（FM_SIS07）は明細ごとメモを付けて送り転送済にする。取込（FM_SIS08）は新しい番号で取り込みポストから消す
    <Fact>
    Public Sub PostFileThenImportIt()
        Boot()
        Directory.CreateDirectory(Path.GetDirectoryName(cdz_Common.vgs_Box_LDBPath))
        File.Copy(TestDb.NewDb("box"), cdz_Common.vgs_Box_LDBPath)
        Dim a As Integer = AddFile("A", 2, "1", {131016, 1, 1000}, {11002, 2, 2000})
        Dim f As FM_SIM01 = Forms.FM_SIM01
        f.Show()
        Pick(f.odbg_Ichiran, "ファイル識別番号", a)
        OnDialog(Of FM_SIS07)(Sub(d)
                                  d.ocbo_Atesaki.Text = "PC2"
                                  d.ocbo_TensoSya.Text = "TANAKA"
                                  Run(d, "ocmd_ToolButton_Click", 0)
                              End Sub)
        Run(f, "ocsc_ToolButton_Click", 8)
        ' The box database holds the memo fields and both copied details.
        Assert.Equal("PC2|TANAKA|2", Sql("SELECT 転送メモ・宛先||'|'||転送メモ・転送者||'|'||(SELECT count(*) FROM BX個税DTBL) FROM BX個税HTTBL", cdz_Common.vgs_Box_LDBPath))
        Assert.Equal(1L, Sql("SELECT 転送状態 FROM 個税HTTBL WHERE ファイル識別番号=" & a))

        OnDialog(Of FM_SIS08)(Sub(d)
                                  d.odbg_Ichiran.Rows(0).Selected = True
                                  Run(d, "ocmd_ToolButton_Click", 0)
                              End Sub)
        Run(f, "ocsc_ToolButton_Click", 9)
        ' The imported file has a new number, content "A", both details, and 転送状態 0.
        Assert.Equal("A|2|0", Sql("SELECT ファイル内容||'|'||(SELECT count(*) FROM 個税DTBL WHERE ファイル識別番号=h.ファイル識別番号)||'|'||転送状態 FROM 個税HTTBL h WHERE ファイル識別番号<>" & a))
        ' Importing empties the post.
        Assert.Equal(0L, Sql("SELECT count(*) FROM BX個税HTTBL", cdz_Common.vgs_Box_LDBPath))
        Assert.Empty(Stray)
    End Sub

    ''' <summary>送信済みの1ファイルをセンターに置き、合計報告タブ（FM_SIM09）で合計報告対象を照会する。</summary>
    Private Function Report() As Form
        Centres()
        File.WriteAllLines(Path.Combine(cdz_Common.vgs_CenterPath, "accounts.txt"), {"1234567890,0009,ﾃｽﾄｷﾞﾝｺｳ,ﾎﾝﾃﾝ,1,0012345"})
        Sql("INSERT INTO 口座名義TBL (銀行センター確認コード,当方センター確認コード,銀行コード,銀行名カナ,支店コード,支店名カナ,科目コード,口座番号,口座名カナ) VALUES ('1','00000000000001','0009','ﾃｽﾄｷﾞﾝｺｳ','001','ﾎﾝﾃﾝ',1,'0000012345','ﾃｽﾄｼｮｳｼﾞ')")
        Sql("INSERT INTO 会社コードTBL VALUES (1,'1234567890','TEST')")
        Send(AddFile("A", 2, "1", {131016, 3, 4500}))
        AskTotalReport(0)
        ' Whichever of FM_SIM10 and FM_SIM11 is visible is returned. Single requires exactly one.
        Return Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Visible AndAlso (TypeOf f Is FM_SIM10 OrElse TypeOf f Is FM_SIM11))
    End Function

    ' 合計報告対象の照会は受信した報告を合計報告TBLに入れ、結果画面を開く
    <Fact>
    Public Sub TotalReportInquiry()
        Boot()
        Dim r As Form = Report()
        ' 報告状況 0 is the state before approval; the approval tests expect it to become 1.
        Assert.Equal("1234567890|ﾃｽﾄ ｼｮｳｼﾞ|1|4500|0", Sql("SELECT 委託者コード||'|'||trim(依頼人名)||'|'||合計報告件数||'|'||合計報告金額||'|'||報告状況 FROM 合計報告TBL"))
        Assert.Empty(Stray)
    End Sub

    ' 一覧（FM_SIM10）からの承認。承認暗証が違えばセンターは受けず報告状況も変わらない。正しければ承認を送り
    ' 報告済にして結果（FM_SIM12）を出し、合計報告書（AR_IK008）を印字する
    <Fact>
    Public Sub ApproveFromListThenPrintReport()
        Boot()
        Dim l As FM_SIM10 = Assert.IsType(Of FM_SIM10)(Report())
        Dim approvals As String = Path.Combine(cdz_Common.vgs_CenterPath, "00000000000001", "承認.txt")
        l.otxt_DataNo.Text = "1"
        l.otxt_Tusin.Text = "111111"
        l.otxt_Syonin.Text = "999999"
        ' 999999 is not the 承認 password 333333, so no 承認.txt is written and 報告状況 stays 0.
        Run(l, "ocsc_Access_0_Click", Nothing, EventArgs.Empty)
        Assert.False(File.Exists(approvals))
        Assert.Equal(0L, Sql("SELECT 報告状況 FROM 合計報告TBL"))
        l.otxt_Syonin.Text = "333333"
        Run(l, "ocsc_Access_0_Click", Nothing, EventArgs.Empty)
        Assert.StartsWith("1", File.ReadAllLines(approvals).Single())
        Assert.Equal(1L, Sql("SELECT 報告状況 FROM 合計報告TBL"))
        Dim r As FM_SIM12 = Forms.FM_SIM12
        Assert.True(r.Visible)
        Run(r, "ossc_TotalReport_0_Click", Nothing, EventArgs.Empty)
        Dim text As String = File.ReadAllText(Directory.GetFiles(cdz_Common.vgs_PrintPath, "AR_IK008_*").Single())
        Assert.Contains("ﾃｽﾄ ｼｮｳｼﾞ", text)
        Assert.Contains("振込依頼人名", text)        '欄の見出し、年からの納期限、総合計
        ' 納期限 260710 is printed as 26/07/10.
        Assert.Contains("26/07/10", text)
        Assert.Contains("合計 1件 4,500円", text)
        Assert.Empty(Stray)
    End Sub

    ' 明細（FM_SIM11）からの承認も承認を送り報告済にし、結果（FM_SIM13）を出す
    <Fact>
    Public Sub ApproveFromDetail()
        Boot()
        Run(Report(), "ossc_ToMeisai_0_Click", Nothing, EventArgs.Empty)
        Dim d As FM_SIM11 = Forms.FM_SIM11
        Assert.True(d.Visible)
        Assert.Equal(1, d.odbg_Meisai.Rows.Count)
        ' CurrentCell is cleared first, so putting it on row 0 is a real change even if row 0 was
        ' already current.
        d.odbg_Meisai.CurrentCell = Nothing
        d.odbg_Meisai.CurrentCell = d.odbg_Meisai.Rows(0).Cells(0)
        d.otxt_Tusin.Text = "111111"
        d.otxt_Syonin.Text = "333333"
        Run(d, "ocsc_Access_0_Click", Nothing, EventArgs.Empty)
        Assert.Equal(1L, Sql("SELECT 報告状況 FROM 合計報告TBL"))
        Assert.True(Forms.FM_SIM13.Visible)
        Assert.Empty(Stray)
    End Sub

    ' プリント（全明細）は AR_SI001 に選んだファイルの納付先ごとの行と合計を印字する
    <Fact>
    Public Sub PrintDetailList()
        Boot()
        Dim a As Integer = AddFile("A", 1, "1", {131016, 1, 1000}, {11002, 2, 2000})
        AddFile("BB", 1, "1", {12025, 1, 500})
        Dim f As FM_SIM01 = Forms.FM_SIM01
        f.Show()
        Pick(f.odbg_Ichiran, "ファイル識別番号", a)
        OnDialog(Of FMZ_0004)(Sub(d) Run(d, "ocsc_ToolButton_Click", 0))
        Run(f, "ocsc_ToolButton_Click", 4)
        ' One print file only. 11002 prints as 011002. 12025 belongs to the unselected file BB,
        ' and 3,000 is 1000 + 2000.
        Dim text As String = File.ReadAllText(Directory.GetFiles(cdz_Common.vgs_PrintPath).Single())
        Assert.Contains("131016", text)
        Assert.Contains("011002", text)
        Assert.DoesNotContain("012025", text)      '選んだファイルの納付先だけ
        Assert.Contains("3,000", text)
    End Sub
End Class
