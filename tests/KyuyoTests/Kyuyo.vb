Imports System.Reflection
Imports Mono.Data.Sqlite

' The program's forms keep one default instance each and share the module globals (cdz_Common),
' so the tests of this assembly run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
<Assembly: KyuyoTests.StrayMessageBoxes>

''' <summary>
''' テストから画面を動かす：画面自身のハンドラーを名前で呼び、モーダル画面には画面のボタン処理で答える。
''' </summary>
Friend Module Kyuyo
    ''' <summary>
    ''' Covers private and shared members as well as public instance ones. Run can therefore reach a
    ''' form's Private event handlers and a module's Shared procedures, and NewFilesDb uses the same
    ''' flags to find the private shared field sortForm.
    ''' </summary>
    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>画面（またはモジュール）の手続きを名前で呼ぶ。</summary>
    Function Run(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        ' A Type argument means a module or shared call: the member is looked up on that type and
        ' invoked with no instance. Any other object is both the type source and the instance.
        Dim t As Type = If(TypeOf target Is Type, DirectCast(target, Type), target.GetType())
        Try
            ' InvokeMember binds by name and by the number and types of args, so which overload
            ' runs depends on what the caller passes.
            Return t.InvokeMember(name, Members Or BindingFlags.InvokeMethod, Nothing, If(TypeOf target Is Type, Nothing, target), args)
        Catch ex As TargetInvocationException
            ' Reflection wraps whatever the called procedure throws in a
            ' TargetInvocationException. Rethrowing the inner exception lets xUnit report the real
            ' exception type a handler raised.
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>ハンドラーを (Nothing, EventArgs.Empty) で呼ぶ。</summary>
    Sub Click(ByVal form As Object, ByVal handler As String)
        ' Form handlers have the (sender, e) shape, so one helper covers buttons, Leave handlers
        ' and the like. Passing Nothing as sender suits handlers that do not read it.
        Run(form, handler, Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>名前の画面が表示されたら（ShowDialog の中でも）answer をその画面で一度だけ行う。</summary>
    Sub WhenShown(ByVal formName As String, ByVal answer As Action(Of Form))
        ' h is declared before the lambda is assigned so the lambda can remove itself from
        ' Application.Idle by reference.
        Dim h As EventHandler = Nothing
        h = Sub(s, e)
                ' Idle is raised by any pumping message loop, including the nested loop of
                ' ShowDialog. A modal form opened by the test's click is therefore found here even
                ' though the test thread is blocked inside that call. Until a visible form of that
                ' name exists, each Idle pass does nothing and the handler stays attached.
                For Each f As Form In Application.OpenForms
                    If f.Name = formName AndAlso f.Visible Then
                        ' Unhooking before answer runs means a further Idle raised while answer is
                        ' working cannot run answer a second time.
                        RemoveHandler Application.Idle, h
                        answer(f)
                        Exit For
                    End If
                Next
            End Sub
        ' Must be called before the click that opens the dialog, because ShowDialog does not
        ' return until answer hides or closes the form.
        AddHandler Application.Idle, h
    End Sub

    ''' <summary>一覧から合計報告（FM_IKM08）を開き、センター・当方・会社コードの最初を選ぶ。</summary>
    Function TotalReportScreen() As Fbw_Kyuyo.FM_IKM08
        ' The list screen is shown first so it is loaded before its handler runs. After the click,
        ' the form that opened is taken from My.Forms' default instance.
        Fbw_Kyuyo.My.MyProject.Forms.FM_KYM01.Show()
        Click(Fbw_Kyuyo.My.MyProject.Forms.FM_KYM01, "ocmd_GamenStatus_5_Click")
        Dim f As Fbw_Kyuyo.FM_IKM08 = Fbw_Kyuyo.My.MyProject.Forms.FM_IKM08
        ' Index 0 takes the first entry of each combo. With the data of NewFilesDb there is one
        ' centre and one company code, so the first entry is the only one. An empty combo would
        ' make the assignment throw.
        f.ocob_Sikibetu.SelectedIndex = 0
        f.ocbo_Toho.SelectedIndex = 0
        f.ocob_Kaisya.SelectedIndex = 0
        Return f
    End Function

    ''' <summary>SQL 文を順にデータベースファイルへ流す（テストの入力データ）。</summary>
    Sub RunSql(ByVal file As String, ByVal ParamArray statements() As String)
        ' Each call opens its own SQLite connection and closes it on return. With no transaction,
        ' every statement is committed before the program under test reads the file.
        Using con As New SqliteConnection("Data Source=" & file)
            con.Open()
            ' Statements run in the given order. If one fails, the exception ends the loop and the
            ' earlier statements stay applied.
            For Each s As String In statements
                Using cmd = con.CreateCommand()
                    cmd.CommandText = s
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>SQL の最初の値。</summary>
    Function Scalar(ByVal file As String, ByVal statement As String) As Object
        Using con As New SqliteConnection("Data Source=" & file)
            con.Open()
            Using cmd = con.CreateCommand()
                cmd.CommandText = statement
                ' Returns the first column of the first row, or Nothing when there is no row.
                ' SQLite integers come back as Long, which is why tests compare with 1L or 0L.
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' 共通変数をこの DB と全権限で整える（起動処理 pfss_Syoki が行う分）。作業フォルダ（FSEND/FRECEIVE）、
    ''' 印刷フォルダ、銀行センターのフォルダは DB と同じ一時フォルダ。センターの設定 centers.txt も書く。
    ''' </summary>
    Sub UseDb(ByVal file As String)
        ' Ends with the separator so paths can be built by plain concatenation, as vgs_PrintPath
        ' does with "Print" below.
        Dim folder As String = IO.Path.GetDirectoryName(file) & IO.Path.DirectorySeparatorChar
        Fbw_Kyuyo.cdz_Common.vgo_DB = New FTRLibrary.PCBank.FBWCommon.DB.Database("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & file)
        ' The main DB and the working DB are the same object, so both names the program uses reach
        ' this test's file.
        Fbw_Kyuyo.cdz_Common.vgo_MainDB = Fbw_Kyuyo.cdz_Common.vgo_DB
        ' Each call makes a fresh bank master and opens it. Banks and branches registered in one
        ' test are therefore never found by another.
        Fbw_Kyuyo.cdz_Common.vgs_KinyuDBName = TestDb.NewDb("kinyu")
        Fbw_Kyuyo.cdz_Common.pfss_OpenKinyuDB()
        Fbw_Kyuyo.cdz_Common.vgs_MainDBName = file
        Fbw_Kyuyo.cdz_Common.vgs_DBName = file
        Fbw_Kyuyo.cdz_Common.vgs_ConstDBName = file
        ' The work folder and the centre folder are both the DB's folder. SendTests relies on
        ' this: it looks for the sent file under that folder's "001" subfolder and writes the
        ' centre's incoming file there.
        Fbw_Kyuyo.cdz_Common.vgs_Path = folder
        Fbw_Kyuyo.cdz_Common.vgs_CenterPath = folder
        Fbw_Kyuyo.cdz_Common.vgs_PrintPath = folder & "Print"
        ' The report library writes into the same Print folder, which Printed() reads back.
        GrapeCity.ActiveReports.Document.SectionDocument.PrintFolder = folder & "Print"
        ' The centre settings file is written next to the DB, so the centre settings come from
        ' this test's folder.
        IO.File.WriteAllText(folder & "centers.txt", "0001,001,111111,222222,333333" & vbCrLf)
        Fbw_Kyuyo.cdz_Common.vgs_UserID = "test"
        Fbw_Kyuyo.cdz_Common.vgs_SeqUmu = "0"
        ' Runs after all the globals above are set, so anything it reads from them already belongs
        ' to this test's database.
        Fbw_Kyuyo.KY_Common.pfss_KY_Syoki()
        ' Silent keeps messages from blocking the test. Clearing Answers drops replies queued by
        ' an earlier test, so every test starts with only the default answers; ReuseTests relies
        ' on the default yes.
        FTRLibrary.PCBank.FBWCommon.MessageService.Silent = True
        FTRLibrary.PCBank.FBWCommon.MessageService.Answers.Clear()
    End Sub

    ''' <summary>
    ''' テストの共通データ: 口座・会社コード・通信情報・手数料と 2 ファイル（給与 1 作成中 2 明細、賞与 2 送信可 0 明細）。
    ''' 開いたこのプログラムの画面を閉じ、この DB を共通変数に整えてパスを返す。
    ''' </summary>
    Function NewFilesDb() As String
        ' ToArray copies the list first, because disposing a form removes it from
        ' Application.OpenForms and would change the collection during the loop. A disposed form
        ' is recreated by My.Forms the next time a test reads it, so each test gets fresh screens.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If f.GetType().Assembly Is GetType(Fbw_Kyuyo.FM_KYM01).Assembly Then f.Dispose()    '共有の起動画面 FM_KYM02.start_form は残す
        Next
        ' 起動テストの ExitThread は開いている画面を捨てる: 画面が共有で持つ起動画面・並べ替え画面を作り直す
        If Fbw_Kyuyo.FM_KYM02.start_form.IsDisposed Then Fbw_Kyuyo.FM_KYM02.start_form = New FTRLibrary.PCBank.FBWCommon.FMZ_0001
        ' Same as FM_KYM02: the shared start-up form is replaced only when an earlier test
        ' disposed it.
        If Fbw_Kyuyo.FM_KYM03.start_form.IsDisposed Then Fbw_Kyuyo.FM_KYM03.start_form = New FTRLibrary.PCBank.FBWCommon.FMZ_0001
        ' sortForm is private and shared on FM_KYM02, so it is reached by reflection;
        ' GetValue(Nothing) reads the shared value.
        Dim sortForm As FieldInfo = GetType(Fbw_Kyuyo.FM_KYM02).GetField("sortForm", Members)
        If DirectCast(sortForm.GetValue(Nothing), Form).IsDisposed Then sortForm.SetValue(Nothing, New FTRLibrary.PCBank.FBWCommon.FMZ_0005(1))
        ' A fresh main DB file for this call. The rows below are written into it before the
        ' program's globals point to it.
        Dim file As String = TestDb.NewMainDb()
        ' File 1 (給与, 処理状態 1) gets two details. 250000 + 150000 = 400000 and 2 rows match its
        ' header totals. The fees follow 手数料TBL: YAMADA's other bank 0005 pays 400 (給賞他行), and
        ' SUZUKI at the same bank and branch 0009/123 pays 100 (給賞当行). File 2 (賞与, 処理状態 2) has no
        ' details.
        RunSql(file, "INSERT INTO 口座名義TBL VALUES (1,'0001','001','0009','FBW BANK','FBW銀行','123','HONTEN','本店',1,'0001234567','ABC SHOJI','ABC商事')",
                  "INSERT INTO 会社コードTBL VALUES (1,'0000012345','月次')",
                  "INSERT INTO 通信情報TBL (センター識別,銀行センター確認コード,相手センター名,使用電話番号) VALUES (1,'0001','FBWセンター','0312345678')",
                  "INSERT INTO 手数料TBL (銀行コード,給賞当行,給賞本支,給賞他行) VALUES ('0009',100,200,400)",
                  "INSERT INTO 振込HTTBL (ファイル識別番号,種別名,ファイル内容,作成日,銀行センター確認コード,処理状態,種別コード,依頼人コード,依頼人名カナ,取組日,仕向銀行コード,仕向銀行名カナ,仕向支店コード,仕向支店名カナ,預金種目,口座番号,データ送信件数,データ合計件数,合計金額,当方センター確認コード) VALUES " &
                  "(1,'給与','四月分','2024-04-01 09:00:00','0001',1,11,'0000012345','ABC SHOJI','2024-04-25','0009','FBW BANK','123','HONTEN',1,'1234567',2,2,400000,'001')," &
                  "(2,'賞与','夏季','2024-03-01 09:00:00','0001',2,12,'0000012345','ABC SHOJI','2024-06-28','0009','FBW BANK','123','HONTEN',1,'1234567',0,0,0,'001')",
                  "INSERT INTO 給賞DTBL (ファイル識別番号,被仕向銀行コード,被仕向銀行名カナ,被仕向支店コード,被仕向支店名カナ,預金種目,口座番号,預金者名カナ,振込金額,振込手数料,社員コード,所属コード) VALUES " &
                  "(1,'0005','OTHER BANK','001','EKIMAE',1,'0000001','YAMADA TARO',250000,400,'1001','10'),(1,'0009','FBW BANK','123','HONTEN',2,'0000002','SUZUKI HANAKO',150000,100,'1002','20')")
        ' The globals are set only after the seed rows are in place, so anything UseDb loads sees
        ' the full data.
        UseDb(file)
        Return file
    End Function
    ''' <summary>印刷された帳票の文字（印刷フォルダの全ファイル）。</summary>
    Function Printed() As String
        Dim folder As String = GrapeCity.ActiveReports.Document.SectionDocument.PrintFolder
        ' No Print folder means nothing has been printed yet, so the result is an empty string.
        If Not IO.Directory.Exists(folder) Then Return ""
        ' Files are read in name order and joined with line feeds, so one Contains check can find
        ' text from any of the reports printed so far.
        Return String.Join(vbLf, IO.Directory.GetFiles(folder).OrderBy(Function(f) f).Select(Function(f) IO.File.ReadAllText(f)))
    End Function
End Module
