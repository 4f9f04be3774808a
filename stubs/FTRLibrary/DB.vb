' Stand-in for the maker's DB layer (FTRLibrary.PCBank.FBWCommon.DB): an ADO-like wrapper, here on SQLite.
' 接続文字列の Data Source が SQLite ファイル（パスワード等は無視）。SQL は Jet の方言のまま受けて JetSql が書き換える。
' 保存クエリ: CreateQueryDef で作った一時クエリ → 表 SavedQueries(名前, SQL) の行（Jet SQL、PARAMETERS 可）→ 同名の VIEW。
Imports System.Data.Common
Imports System.Globalization
Imports Mono.Data.Sqlite

Namespace Global.FTRLibrary.PCBank.FBWCommon.DB

    ' DB ファイルごとの名前の表（畳んだ大文字 → 実名）、主キー列、AutoNumber 列
    Friend Class SchemaInfo
        Public Names As New Dictionary(Of String, String)
        Public Keys As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)
        Public Auto As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        ' 表ごとの列（どちらも畳んだ大文字）
        Public Columns As New Dictionary(Of String, HashSet(Of String))
    End Class

    Public Class Database
        Implements IDisposable

        Private Shared ReadOnly _schemas As New Dictionary(Of String, SchemaInfo)
        Friend Conn As SqliteConnection
        Friend Schema As SchemaInfo
        Private _level As Integer
        Private ReadOnly _queryDefs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
            Open()
        End Sub

        Public Property ConnectionString As String

        Public Sub Open()
            Dim file As String = Nothing
            For Each part As String In ConnectionString.Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq > 0 AndAlso String.Equals(part.Substring(0, eq).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    file = part.Substring(eq + 1).Trim()
                End If
            Next
            JetFunctions.Register()
            Conn = New SqliteConnection("Data Source=" & file & ";Version=3;FailIfMissing=True")
            Conn.Open()
            _level = 0
            LoadSchema(file)
        End Sub

        Private Sub LoadSchema(ByVal file As String)
            Dim key As String = IO.Path.GetFullPath(file) & "|" & Scalar("PRAGMA schema_version").ToString()
            SyncLock _schemas
                If _schemas.TryGetValue(key, Schema) Then Return
            End SyncLock
            Dim s As New SchemaInfo
            Dim objs As New List(Of String)
            Using cmd As New SqliteCommand("SELECT name, type FROM sqlite_master WHERE type IN ('table','view')", Conn)
                Using rd = cmd.ExecuteReader()
                    While rd.Read()
                        objs.Add(rd.GetString(0))
                        s.Names(JetSql.Fold(rd.GetString(0)).ToUpperInvariant()) = rd.GetString(0)
                    End While
                End Using
            End Using
            For Each o As String In objs
                Dim pks As New List(Of String)
                Dim intPk As String = Nothing
                Dim cols As New HashSet(Of String)
                s.Columns(JetSql.Fold(o).ToUpperInvariant()) = cols
                Using cmd As New SqliteCommand("PRAGMA table_info([" & o & "])", Conn)
                    Using rd = cmd.ExecuteReader()
                        While rd.Read()
                            Dim col As String = rd.GetString(1)
                            Dim fk As String = JetSql.Fold(col).ToUpperInvariant()
                            If Not s.Names.ContainsKey(fk) Then s.Names(fk) = col
                            cols.Add(fk)
                            If Convert.ToInt32(rd.GetValue(5)) > 0 Then
                                pks.Add(col)
                                If String.Equals(Convert.ToString(rd.GetValue(2)), "INTEGER", StringComparison.OrdinalIgnoreCase) Then intPk = col
                            End If
                        End While
                    End Using
                End Using
                s.Keys(o) = pks
                If pks.Count = 1 AndAlso intPk IsNot Nothing Then s.Auto(o) = intPk
            Next
            SyncLock _schemas
                _schemas(key) = s
            End SyncLock
            Schema = s
        End Sub

        Public Sub Close()
            If Conn IsNot Nothing Then Conn.Close()
            Conn = Nothing
            _level = 0
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        ' 先頭の語: SELECT/PARAMETERS は問合せ、INSERT/UPDATE/DELETE は更新、ほかは表名（+ Where …）
        Private Shared Function FirstWord(ByVal sql As String) As String
            Dim m = System.Text.RegularExpressions.Regex.Match(sql, "^[\s(]*([A-Za-z]+)")
            Return If(m.Success, m.Groups(1).Value.ToUpperInvariant(), "")
        End Function

        Public Function Execute(ByVal sqlOrTable As String) As Recordset
            Select Case FirstWord(sqlOrTable)
                Case "SELECT", "PARAMETERS"
                Case "INSERT", "UPDATE", "DELETE", "CREATE", "DROP", "ALTER"
                    ExecuteNonQuery(sqlOrTable, True)
                    Return New Recordset()
                Case Else
                    sqlOrTable = "SELECT * FROM " & sqlOrTable
            End Select
            Dim rs As New Recordset()
            rs.Open(Me, sqlOrTable, Nothing)
            Return rs
        End Function

        Public Function OpenRecordset(ByVal sql As String) As Recordset
            Return Execute(sql)
        End Function

        Public Function ExecuteNonQuery(ByVal sql As String, ByVal flag As Boolean) As Integer
            Using cmd As SqliteCommand = NewCommand(sql, Nothing)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ' 書き換えた SQL とパラメータ（@p0..: 名前、なければ位置で値を取る）のコマンド
        Friend Function NewCommand(ByVal jet As String, ByVal prm As Dictionary(Of Object, Object), Optional ByRef info As JetSql = Nothing) As SqliteCommand
            Dim named As New List(Of String)
            If prm IsNot Nothing Then
                For Each k As Object In prm.Keys
                    If TypeOf k Is String Then named.Add(CStr(k))
                Next
            End If
            info = JetSql.Translate(jet, Schema, named)
            Dim cmd As New SqliteCommand(info.Sql, Conn)
            For n As Integer = 0 To info.ParamNames.Count - 1
                Dim v As Object = DBNull.Value
                If prm IsNot Nothing Then
                    For Each k As Object In prm.Keys
                        If TypeOf k Is String AndAlso String.Equals(JetSql.Fold(CStr(k)), info.ParamNames(n), StringComparison.OrdinalIgnoreCase) Then v = prm(k)
                    Next
                    If v Is DBNull.Value AndAlso prm.ContainsKey(n) Then v = prm(n)
                End If
                If info.ParamTypes(n).StartsWith("Date", StringComparison.OrdinalIgnoreCase) AndAlso TypeOf v Is String Then
                    v = If(JetSql.ToIsoDate(CStr(v), True), v)
                End If
                cmd.Parameters.AddWithValue("@p" & n, ToDb(v))
            Next
            Return cmd
        End Function

        ' DB へ書く値: 日付は 'yyyy-MM-dd HH:mm:ss'、Boolean は Jet の -1/0、Decimal は文字列（列の型で数になる）
        Friend Shared Function ToDb(ByVal v As Object) As Object
            If v Is Nothing Then Return DBNull.Value
            If TypeOf v Is DateTime Then Return JetFunctions.Iso(CDate(v))
            If TypeOf v Is Boolean Then Return If(CBool(v), -1L, 0L)
            If TypeOf v Is Decimal Then Return CDec(v).ToString(CultureInfo.InvariantCulture)
            Return v
        End Function

        Friend Function Scalar(ByVal sql As String) As Object
            Using cmd As New SqliteCommand(sql, Conn)
                Return cmd.ExecuteScalar()
            End Using
        End Function

        ' BeginTrans は入れ子にでき、内側は SAVEPOINT
        Public Sub BeginTrans()
            Scalar(If(_level = 0, "BEGIN", "SAVEPOINT t" & _level))
            _level += 1
        End Sub

        Public Sub CommitTrans()
            If _level = 0 Then Return
            _level -= 1
            Scalar(If(_level = 0, "COMMIT", "RELEASE t" & _level))
        End Sub

        Public Sub RollbackTrans()
            If _level = 0 Then Return
            _level -= 1
            If _level = 0 Then
                Scalar("ROLLBACK")
            Else
                Scalar("ROLLBACK TO t" & _level)
                Scalar("RELEASE t" & _level)
            End If
        End Sub

        ''' <summary>同じ接続のコマンド（CommandText は Jet のまま、実行時に書き換え）。接続単位のトランザクションに入る。</summary>
        Public ReadOnly Property Command As DbCommand
            Get
                Return New JetDbCommand(Me)
            End Get
        End Property

        Public Function ViewsCommand(ByVal queryName As String) As Command
            Return New Command(Me, queryName)
        End Function

        Public Function CreateQueryDef(ByVal name As String, ByVal sql As String) As Command
            _queryDefs(name) = sql
            Return New Command(Me, name)
        End Function

        Public Sub DropQuerydef(ByVal name As String)
            _queryDefs.Remove(name)
        End Sub

        ' 保存クエリの Jet SQL
        Friend Function QueryText(ByVal name As String) As String
            Dim sql As String = Nothing
            If _queryDefs.TryGetValue(name, sql) Then Return sql
            If Schema.Names.ContainsKey("SAVEDQUERIES") Then
                Using cmd As New SqliteCommand("SELECT SQL FROM SavedQueries WHERE 名前 = @n", Conn)
                    cmd.Parameters.AddWithValue("@n", name)
                    Dim v As Object = cmd.ExecuteScalar()
                    If v IsNot Nothing AndAlso Not IsDBNull(v) Then Return CStr(v)
                End Using
            End If
            Return "SELECT * FROM [" & name & "]"
        End Function

        ' AddNew で振る AutoNumber
        Friend Function NextId(ByVal table As String, ByVal col As String) As Long
            Dim mx As Object = Scalar("SELECT max([" & col & "]) FROM [" & table & "]")
            Dim n As Long = If(IsDBNull(mx) OrElse mx Is Nothing, 0L, CLng(mx))
            If Schema.Names.ContainsKey("SQLITE_SEQUENCE") Then
                Using cmd As New SqliteCommand("SELECT seq FROM sqlite_sequence WHERE name = @n", Conn)
                    cmd.Parameters.AddWithValue("@n", table)
                    Dim sq As Object = cmd.ExecuteScalar()
                    If sq IsNot Nothing AndAlso Not IsDBNull(sq) Then n = Math.Max(n, CLng(sq))
                End Using
            End If
            Return n + 1
        End Function
    End Class

    ' Database.Command が返すコマンド（FM_KYM06 ほかの SELECT @@IDENTITY As ID）
    Friend Class JetDbCommand
        Inherits DbCommand

        Private ReadOnly _db As Database
        Private ReadOnly _inner As SqliteCommand

        Public Sub New(ByVal db As Database)
            _db = db
            _inner = New SqliteCommand(db.Conn)
        End Sub

        Public Overrides Property CommandText As String
        Public Overrides Property CommandTimeout As Integer
            Get
                Return _inner.CommandTimeout
            End Get
            Set(value As Integer)
                _inner.CommandTimeout = value
            End Set
        End Property
        ''' <summary>
        ''' CommandType is only stored and never passed to the inner command, so the text always
        ''' runs as SQL whatever the value, whereas in ADO.NET the command type decides how the text
        ''' is read.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property UpdatedRowSource As UpdateRowSource
        Public Overrides Property DesignTimeVisible As Boolean
        ''' <summary>
        ''' Setting the connection is ignored in this stub: the command runs on the connection the
        ''' Database had when the command was created, unlike ADO.NET, where the command runs on the
        ''' connection assigned to it.
        ''' </summary>
        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _db.Conn
            End Get
            Set(value As DbConnection)
            End Set
        End Property
        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _inner.Parameters
            End Get
        End Property
        ''' <summary>
        ''' The transaction is only stored and never handed to the inner command, so statements join
        ''' whatever BEGIN or SAVEPOINT the Database has open on the connection, whereas in ADO.NET
        ''' this property ties the command to that transaction.
        ''' </summary>
        Protected Overrides Property DbTransaction As DbTransaction

        Private Sub Prepare0()
            _inner.CommandText = JetSql.Translate(CommandText, _db.Schema).Sql
        End Sub

        Public Overrides Sub Cancel()
            _inner.Cancel()
        End Sub

        Public Overrides Function ExecuteNonQuery() As Integer
            Prepare0()
            Return _inner.ExecuteNonQuery()
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Prepare0()
            Return _inner.ExecuteScalar()
        End Function

        ''' <summary>
        ''' Prepare does nothing in this stub, unlike ADO.NET, where it asks the data source to
        ''' build a prepared version of the command; here the Jet text is rewritten only when an
        ''' Execute method runs.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return _inner.CreateParameter()
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Prepare0()
            Return _inner.ExecuteReader(behavior)
        End Function
    End Class

    Public Class Command
        Private ReadOnly _db As Database
        Private ReadOnly _name As String
        Private ReadOnly _prm As New Dictionary(Of Object, Object)

        Public Sub New()
        End Sub

        Friend Sub New(ByVal db As Database, ByVal name As String)
            _db = db
            _name = name
        End Sub

        ' 空なら保存クエリ名から引く
        Public Property CommandText As String

        ' 名前（String）か位置（Integer）で
        Public Property Parameters(ByVal key As Object) As Object
            Get
                Dim v As Object = Nothing
                _prm.TryGetValue(If(TypeOf key Is String, key, CObj(CInt(key))), v)
                Return v
            End Get
            Set(value As Object)
                _prm(If(TypeOf key Is String, key, CObj(CInt(key)))) = value
            End Set
        End Property

        ''' <summary>問合せなら Recordset、更新クエリなら実行して Nothing。</summary>
        Public Function Execute() As Recordset
            Dim sql As String = If(String.IsNullOrEmpty(CommandText), _db.QueryText(_name), CommandText)
            Dim info As JetSql = JetSql.Translate(sql, _db.Schema)
            If info.IsQuery Then
                Dim rs As New Recordset()
                rs.Open(_db, sql, New Dictionary(Of Object, Object)(_prm))
                Return rs
            End If
            Using cmd As SqliteCommand = _db.NewCommand(sql, _prm)
                cmd.ExecuteNonQuery()
            End Using
            Return Nothing
        End Function
    End Class

    Public Class EBICDIC
        ''' <summary>先頭行の列の値を value へ（行がなければ value はそのまま）。</summary>
        Public Shared Sub pfss_fromRSToVariant(ByVal rs As Recordset, ByVal fieldName As String, ByRef value As Object)
            If rs.RecordCount = 0 Then Return
            rs.MoveFirst()
            value = rs.Fields(fieldName).Value
        End Sub
    End Class
End Namespace
