' 個人地方税の業務（J1-J20）: 出荷スクリプトから作ったDBで、Main と同じ起動処理の後、画面を本来の手順で開き、画面の処理を呼ぶ。
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports Mono.Data.Sqlite
Imports FTRLibrary.PCBank.FBWCommon
Imports Fbw_Telmeza

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>共通の下ごしらえ: DBの作成、起動処理、行の投入、画面の非公開処理の呼び出し。</summary>
Friend Module Tm
    Friend Db As String
    ''' <summary>思わぬ MsgBox（画面の Catch が出す）は閉じて中身を残す。テストは Stray が空であることを確かめる。</summary>
    Friend Stray As New List(Of String)
    Private Guarded As Boolean

    Private Sub CloseStrayBoxes(ByVal s As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If f.GetType().Name = "MessageBoxForm" Then
                Stray.Add(f.Text & ": " & CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>設定の作業フォルダ（Data）に出荷スクリプトの新しいDBを置き、Main と同じ順に起動処理を通す（画面は出さない）。</summary>
    Friend Sub Boot()
        If cdz_Common.vgo_DB IsNot Nothing Then cdz_Common.vgo_DB.Close()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Hide()
        Next
        ' 起動テストの ExitThread は開いている画面を捨てる: 画面が共有で持つ起動画面を作り直す
        If FM_SIM02.start_form.IsDisposed Then FM_SIM02.start_form = New FMZ_0001
        If FM_SIM03.start_form.IsDisposed Then FM_SIM03.start_form = New FMZ_0001
        If FM_SIM02.sortForm.IsDisposed Then FM_SIM02.sortForm = New FMZ_0005(3)
        Dim bin As String = AppDomain.CurrentDomain.BaseDirectory
        For Each d As String In {"Data", "Print", "Center", "Box"}
            If Directory.Exists(Path.Combine(bin, d)) Then Directory.Delete(Path.Combine(bin, d), True)
        Next
        Directory.CreateDirectory(Path.Combine(bin, "Data"))
        Db = Path.Combine(bin, "Data", "FBW.mdb")
        File.Copy(TestDb.NewMainDb(), Db)
        If Not Guarded Then AddHandler Application.Idle, AddressOf CloseStrayBoxes : Guarded = True
        Stray.Clear()
        MessageService.Silent = True
        MessageService.Answers.Clear()
        For Each p As PropertyInfo In GetType(Global.Fbw_Telmeza.My.MyProject.MyForms).GetProperties()
            If p.CanWrite AndAlso GetType(Form).IsAssignableFrom(p.PropertyType) Then p.SetValue(Global.Fbw_Telmeza.My.MyProject.Forms, Nothing)
        Next
        cdz_Common.pfss_Syoki()
        cdz_SIM.pfss_SI_Syoki()
        cdz_aout.pfss_Set_Print()
        cdz_SIM.vgs_MdbPath = cdz_Common.vgs_DBName
    End Sub

    Friend Function Sql(ByVal text As String) As Object
        Using c As New SqliteConnection("Data Source=" & Db)
            c.Open()
            Using cmd As New SqliteCommand(text, c)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>出金口座（ヘッダー）と納付先明細を入れ、ファイル識別番号を返す。明細は (市町村コード, 給与件数, 給与金額) ごと。</summary>
    Friend Function AddFile(ByVal memo As String, ByVal state As Integer, ByVal center As String, ParamArray rows()() As Object) As Integer
        Sql("INSERT INTO 個税HTTBL (種別名,ファイル内容,作成日,銀行センター確認コード,処理状態,種別コード,委託者コード,取引支店コード,納期限,納付月分," &
            "委託者名カナ,住所カナ,銀行コード,銀行名カナ,支店コード,支店名カナ,預金種目,口座番号,当方センター確認コード) VALUES " &
            "('個人地方税','" & memo & "',datetime('now','+" & memo.Length & " seconds'),'" & center & "'," & state & ",99,'1234567890','001','260710','2607'," &
            "'ﾃｽﾄｼｮｳｼﾞ','ﾄｳｷｮｳﾄ','0009','ﾃｽﾄｷﾞﾝｺｳ','001','ﾎﾝﾃﾝ',1,'0012345','00000000000001')")
        Dim no As Integer = CInt(Sql("SELECT max(ファイル識別番号) FROM 個税HTTBL"))
        For Each r As Object() In rows
            Sql("INSERT INTO 個税DTBL (ファイル識別番号,市町村コード,市町村名カナ,指定番号,給与件数,給与金額,合計件数,合計金額,人員,支払金額,市町村民税,都道府県民税,通番) VALUES (" &
                no & "," & r(0) & ",'ｼ" & r(0) & "','A" & r(0) & "'," & r(1) & "," & r(2) & "," & r(1) & "," & r(2) & ",0,0," & CInt(r(2)) * 6 \ 10 & "," & CInt(r(2)) * 4 \ 10 & ",0)")
        Next
        Sql("UPDATE 個税HTTBL SET 給与合計件数=(SELECT sum(給与件数) FROM 個税DTBL WHERE ファイル識別番号=" & no & "),給与合計金額=(SELECT sum(給与金額) FROM 個税DTBL WHERE ファイル識別番号=" & no & "),合計件数=(SELECT sum(合計件数) FROM 個税DTBL WHERE ファイル識別番号=" & no &
            "),合計金額=(SELECT sum(合計金額) FROM 個税DTBL WHERE ファイル識別番号=" & no & "),データ合計件数=" & rows.Length & ",データ送信件数=" & rows.Length & " WHERE ファイル識別番号=" & no)
        Return no
    End Function

    ''' <summary>画面の（非公開の）処理を名前で呼ぶ。</summary>
    Friend Function Run(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(target, args)
    End Function

    Friend Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(target)
    End Function

    ''' <summary>一覧の行を（ファイル識別番号で）選び、現在行にする。</summary>
    Friend Sub Pick(ByVal grid As DataGridView, ByVal key As String, ParamArray values() As Integer)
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
        Run(f, "ocmd_GamenStatus_Click", 1)
        Return Global.Fbw_Telmeza.My.MyProject.Forms.FM_SIM02
    End Function

    Friend Function Count(ByVal table As String, Optional ByVal where As String = "1=1") As Integer
        Return CInt(Sql("SELECT count(*) FROM " & table & " WHERE " & where))
    End Function
    ''' <summary>次に開くモーダル画面 T で act を実行する（ShowDialog の中の Idle で）。開いたままなら閉じる。</summary>
    Friend Sub OnDialog(Of T As Form)(ByVal act As Action(Of T))
        Dim h As EventHandler = Nothing
        h = Sub(s, e)
                Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                If f Is Nothing Then Return
                RemoveHandler Application.Idle, h
                act(f)
                If f.Visible Then f.Close()
            End Sub
        AddHandler Application.Idle, h
    End Sub

    ''' <summary>口座検索（FMZ_0003）で選ぶ口座と、出金口座の入力。</summary>
    Friend Sub FillHeader(ByVal d As FM_SIS01, ByVal due As String())
        cdz_SIM.vgu_Com_K = New cdz_SIM.vgu_Com_Kouza With {.vgs_BankCd = "0009", .vgs_BankNmKana = "ﾃｽﾄｷﾞﾝｺｳ", .vgs_SitenCd = "001", .vgs_SitenNmKana = "ﾎﾝﾃﾝ",
            .vgs_KamokuCd = 1, .vgs_KouzaNo = "0012345", .vgs_KouzaNmKana = "ﾃｽﾄｼｮｳｼﾞ", .vgs_BankKakuninCd = "1", .vgs_TohoKakuninCd = "00000000000001"}
        d.olbl_Kouza_no.Text = "12345"
        d.otxt_jyusyo_kana.Text = "ﾄｳｷｮｳﾄ"
        d.ocbo_KaisyaCode.Text = "1234567890"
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
        Dim b As Integer = AddFile("BB", 9, "1", {11002, 2, 2000})
        cdz_Common.vgo_DB.Close()
        Dim listed As String = Nothing
        OnDialog(Of FM_SIM01)(Sub(f)
                                  listed = String.Join(",", f.rec_ichiran.DataSource.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("ファイル内容"))))
                                  Application.ExitThread()
                              End Sub)
        Main.Main()
        Assert.Equal("BB,A", listed)
        Assert.Equal(4L, Sql("SELECT 処理状態 FROM 個税HTTBL WHERE ファイル識別番号=" & b))
    End Sub

    ' J1: コピーは明細ごと新しい番号（作成中）に写り、削除は明細ごと消える
    <Fact>
    Public Sub J1_CopyAndDeleteFile()
        Boot()
        Dim a As Integer = AddFile("A", 2, "1", {131016, 1, 1000}, {11002, 2, 2000})
        Dim f As FM_SIM01 = Forms.FM_SIM01
        f.Show()
        Pick(f.odbg_Ichiran, "ファイル識別番号", a)
        Run(f, "ocsc_ToolButton_Click", 2)
        Assert.Empty(Stray)
        Dim copy As Integer = CInt(Sql("SELECT max(ファイル識別番号) FROM 個税HTTBL"))
        Assert.NotEqual(a, copy)
        Assert.Equal(1, CInt(Sql("SELECT 処理状態 FROM 個税HTTBL WHERE ファイル識別番号=" & copy)))
        Assert.Equal(2, Count("個税DTBL", "ファイル識別番号=" & copy))
        Assert.Equal(3000, CInt(Sql("SELECT 合計金額 FROM 個税HTTBL WHERE ファイル識別番号=" & copy)))
        Assert.Equal(2, f.odbg_Ichiran.Rows.Count)
        Pick(f.odbg_Ichiran, "ファイル識別番号", copy)
        Run(f, "ocsc_ToolButton_Click", 3)
        Assert.Equal(0, Count("個税HTTBL", "ファイル識別番号=" & copy))
        Assert.Equal(0, Count("個税DTBL", "ファイル識別番号=" & copy))
        Assert.Equal(1, f.odbg_Ichiran.Rows.Count)
    End Sub
    ' J2: 新規の出金口座は納期限なしでは拒まれ（7078）、入れると作成中で登録される
    <Fact>
    Public Sub J2_NewHeaderNeedsDueDate()
        Boot()
        Dim f As FM_SIM01 = Forms.FM_SIM01
        f.Show()
        Dim refused As Integer = -1
        OnDialog(Of FM_SIS01)(Sub(d)
                                  FillHeader(d, {"", "", ""})
                                  Run(d, "ocsc_ToolButton_Click", 0)
                                  refused = Count("個税HTTBL")
                                  Assert.Equal(7078, MessageService.LastMessageId)
                                  FillHeader(d, {"26", "7", "10"})
                                  Run(d, "ocsc_ToolButton_Click", 0)
                              End Sub)
        Run(f, "ocsc_ToolButton_Click", 0)
        Assert.Equal(0, refused)
        Assert.Equal("260710", Sql("SELECT 納期限 FROM 個税HTTBL WHERE 処理状態=1 AND 委託者コード='1234567890'"))
        Assert.Equal(1, f.odbg_Ichiran.Rows.Count)
    End Sub

    ' J3: 結合は新しいファイルに選んだファイルの明細をすべて写し、合計を足し直す（元は残る）
    <Fact>
    Public Sub J3_MergeTwoFiles()
        Boot()
        Dim a As Integer = AddFile("A", 1, "1", {131016, 1, 1000})
        Dim b As Integer = AddFile("BB", 1, "1", {11002, 2, 2000}, {12025, 1, 500})
        Dim f As FM_SIM01 = Forms.FM_SIM01
        f.Show()
        Pick(f.odbg_Ichiran, "ファイル識別番号", a, b)
        OnDialog(Of FM_SIS01)(Sub(d)
                                  FillHeader(d, {"26", "7", "10"})
                                  Run(d, "ocsc_ToolButton_Click", 0)
                              End Sub)
        Run(f, "ocsc_ToolButton_Click", 7)
        Assert.Empty(Stray)
        Dim m As Integer = CInt(Sql("SELECT max(ファイル識別番号) FROM 個税HTTBL"))
        Assert.Equal(3, Count("個税DTBL", "ファイル識別番号=" & m))
        Assert.Equal(3500, CInt(Sql("SELECT 合計金額 FROM 個税HTTBL WHERE ファイル識別番号=" & m)))
        Assert.Equal(3, Count("個税HTTBL"))
    End Sub

    ' J4: 納付先明細の行コピー・削除・金額クリアのたびに、ヘッダーの合計が明細から足し直される
    <Fact>
    Public Sub J4_PayeeListCopyDeleteZero()
        Boot()
        Dim a As Integer = AddFile("A", 1, "1", {131016, 1, 1000}, {11002, 2, 2000})
        Dim m As FM_SIM02 = OpenPayees(a)
        Pick(m.odbg_Meisai, "市町村コード", 11002)
        Run(m, "ocsc_ToolButton_Click", 4)
        Assert.Equal(3, Count("個税DTBL", "ファイル識別番号=" & a))
        Assert.Equal(5000L, Sql("SELECT 合計金額 FROM 個税HTTBL WHERE ファイル識別番号=" & a))
        Pick(m.odbg_Meisai, "市町村コード", 131016)
        Run(m, "ocsc_ToolButton_Click", 5)
        Assert.Equal(0, Count("個税DTBL", "市町村コード=131016"))
        Assert.Equal("4000,2", Sql("SELECT 合計金額 || ',' || データ合計件数 FROM 個税HTTBL WHERE ファイル識別番号=" & a))
        Run(m, "ocsc_ToolButton_Click", 6)
        Assert.Equal("0,0", Sql("SELECT 合計金額 || ',' || データ送信件数 FROM 個税HTTBL WHERE ファイル識別番号=" & a))
        Assert.Empty(Stray)
    End Sub

    ' J5: 納付先の新規入力。検査数字の違う市町村コードは拒まれ（7113）、正しいコードで登録されてヘッダー合計に入る
    <Fact>
    Public Sub J5_PayeeEntryChecksMunicipalityCode()
        Boot()
        Dim a As Integer = AddFile("A", 1, "1", {11002, 2, 2000})
        Run(OpenPayees(a), "ocsc_ToolButton_Click", 2)
        Dim e As FM_SIM03 = Forms.FM_SIM03
        Assert.True(e.Visible)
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
        Assert.Equal("7000,4", Sql("SELECT 合計金額 || ',' || 給与合計件数 FROM 個税HTTBL WHERE ファイル識別番号=" & a))
        Assert.Empty(Stray)
    End Sub

    ' J6: 検索（FMZ_0006）は市町村名カナの前方一致で納付先明細の現在行を移す
    <Fact>
    Public Sub J6_SearchPayeeByKana()
        Boot()
        Dim m As FM_SIM02 = OpenPayees(AddFile("A", 1, "1", {131016, 1, 1000}, {11002, 2, 2000}, {12025, 1, 500}))
        OnDialog(Of FMZ_0006)(Sub(d)
                                  d.ocbo_jyoken.SelectedIndex = 2
                                  d.otxt_Pattern.Text = "ｼ110"
                                  Run(d, "ocsc_ToolButton_Click", 0)
                                  Run(d, "ocsc_ToolButton_Click", 3)
                              End Sub)
        Run(m, "ocsc_ToolButton_Click", 7)
        Assert.Equal(11002, CInt(m.odbg_Meisai.CurrentRow.Cells("市町村コード").Value))
        Assert.Empty(Stray)
    End Sub

    ' J7: 合計情報（FM_SIS06）は、明細の編集（行コピー）の後の給与件数・税額の合計を出す
    <Fact>
    Public Sub J7_TotalsOfPayees()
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
        Assert.Equal("5/5,000", shown)
    End Sub

    ' J8: プリント（全明細）は AR_SI001 に納付先ごとの行と合計を印字する
    <Fact>
    Public Sub J8_PrintDetailList()
        Boot()
        Dim a As Integer = AddFile("A", 1, "1", {131016, 1, 1000}, {11002, 2, 2000})
        Dim f As FM_SIM01 = Forms.FM_SIM01
        f.Show()
        Pick(f.odbg_Ichiran, "ファイル識別番号", a)
        OnDialog(Of FMZ_0004)(Sub(d) Run(d, "ocsc_ToolButton_Click", 0))
        Run(f, "ocsc_ToolButton_Click", 4)
        Dim text As String = File.ReadAllText(Directory.GetFiles(cdz_Common.vgs_PrintPath).Single())
        Assert.Contains("131016", text)
        Assert.Contains("011002", text)
        Assert.Contains("3,000", text)
    End Sub
End Class
