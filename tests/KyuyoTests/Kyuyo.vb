Imports System.Reflection
Imports Mono.Data.Sqlite

' The program's forms keep one default instance each and share the module globals (cdz_Common),
' so the tests of this assembly run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' テストから画面を動かす：画面自身のハンドラーを名前で呼び、モーダル画面には画面のボタン処理で答える。
''' </summary>
Friend Module Kyuyo
    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>画面（またはモジュール）の手続きを名前で呼ぶ。</summary>
    Function Run(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim t As Type = If(TypeOf target Is Type, DirectCast(target, Type), target.GetType())
        Try
            Return t.InvokeMember(name, Members Or BindingFlags.InvokeMethod, Nothing, If(TypeOf target Is Type, Nothing, target), args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>ハンドラーを (Nothing, EventArgs.Empty) で呼ぶ。</summary>
    Sub Click(ByVal form As Object, ByVal handler As String)
        Run(form, handler, Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>名前の画面が表示されたら（ShowDialog の中でも）answer をその画面で一度だけ行う。</summary>
    Sub WhenShown(ByVal formName As String, ByVal answer As Action(Of Form))
        Dim h As EventHandler = Nothing
        h = Sub(s, e)
                For Each f As Form In Application.OpenForms
                    If f.Name = formName AndAlso f.Visible Then
                        RemoveHandler Application.Idle, h
                        answer(f)
                        Exit For
                    End If
                Next
            End Sub
        AddHandler Application.Idle, h
    End Sub

    ''' <summary>SQL 文を順にデータベースファイルへ流す（テストの入力データ）。</summary>
    Sub RunSql(ByVal file As String, ByVal ParamArray statements() As String)
        Using con As New SqliteConnection("Data Source=" & file)
            con.Open()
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
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>共通変数をこの DB と全権限で整える（起動処理 pfss_Syoki が行う分）。</summary>
    Sub UseDb(ByVal file As String)
        Fbw_Kyuyo.cdz_Common.vgo_DB = New FTRLibrary.PCBank.FBWCommon.DB.Database("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & file)
        Fbw_Kyuyo.cdz_Common.vgs_UserID = "test"
        Fbw_Kyuyo.cdz_Common.vgs_SeqUmu = "0"
        Fbw_Kyuyo.KY_Common.pfss_KY_Syoki()
        FTRLibrary.PCBank.FBWCommon.MessageService.Silent = True
        FTRLibrary.PCBank.FBWCommon.MessageService.Answers.Clear()
    End Sub
End Module
