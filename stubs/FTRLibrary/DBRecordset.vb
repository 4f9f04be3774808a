' Stand-in for the maker's DB layer: Recordset (a cursor over a DataTable) and Field.
' 列の型は宣言型で決める: TEXT/CHAR/MEMO → String、CURRENCY/MONEY/DECIMAL/NUMERIC → Decimal、DATE/TIME → Date、
' BIT/YESNO → Boolean、INTEGER/LONG/COUNTER → Integer、DOUBLE/REAL/FLOAT → Double、宣言なし（式）→ 値のまま（整数は Integer）。
' 同名の結果列は Jet と同じく "表.列"。AddNew/Update はその場で INSERT/UPDATE（開いているトランザクションの中）。
Imports System.Globalization
Imports System.Linq
Imports Mono.Data.Sqlite

Namespace Global.FTRLibrary.PCBank.FBWCommon.DB

    Public Class Recordset
        Private _db As Database
        Private _sql As String
        Private _prm As Dictionary(Of Object, Object)
        Private _tbl As New DataTable()
        Private _pos As Integer
        Private _adding As DataRow
        Private _baseTbl() As String = {}
        Private _baseCol() As String = {}
        Private _newNo As Object
        Private _filter As String
        Private _sort As String

        Public Sub New()
        End Sub

        Friend Sub Open(ByVal db As Database, ByVal sql As String, ByVal prm As Dictionary(Of Object, Object))
            _db = db
            _sql = sql
            _prm = prm
            Load()
        End Sub

        Private Sub Load()
            Dim info As JetSql = Nothing
            Using cmd As SqliteCommand = _db.NewCommand(_sql, _prm, info)
                Using rd As SqliteDataReader = cmd.ExecuteReader()
                    Dim n As Integer = rd.FieldCount
                    Dim names(n - 1) As String
                    Dim kinds(n - 1) As Type
                    ReDim _baseTbl(n - 1)
                    ReDim _baseCol(n - 1)
                    Dim sch As DataTable = rd.GetSchemaTable()
                    For i As Integer = 0 To n - 1
                        names(i) = rd.GetName(i)
                        kinds(i) = KindOf(rd.GetDataTypeName(i))
                        Dim bt As Object = sch.Rows(i)("BaseTableName")
                        Dim bc As Object = sch.Rows(i)("BaseColumnName")
                        If Not IsDBNull(bt) AndAlso CStr(bt) <> "" AndAlso Not IsDBNull(bc) Then
                            _baseTbl(i) = CStr(bt)
                            _baseCol(i) = CStr(bc)
                        End If
                    Next
                    ' 別々の表の同名の列は "表.列"（Jet の名前）。同じ表.列の繰り返しは 列、列1、…（下の Columns.Add）
                    Dim plain As String() = CType(names.Clone(), String())
                    Dim quals(n - 1) As String
                    For i As Integer = 0 To n - 1
                        quals(i) = If(info.Qualifiers IsNot Nothing AndAlso i < info.Qualifiers.Count, info.Qualifiers(i), "")
                        If quals(i) = "" Then quals(i) = If(_baseTbl(i), "")
                    Next
                    For i As Integer = 0 To n - 1
                        Dim nm As String = names(i)
                        Dim tables As New HashSet(Of String)
                        For j As Integer = 0 To n - 1
                            If String.Equals(JetSql.Fold(plain(j)), JetSql.Fold(nm), StringComparison.OrdinalIgnoreCase) AndAlso quals(j) <> "" Then
                                tables.Add(JetSql.Fold(quals(j)).ToUpperInvariant())
                            End If
                        Next
                        If tables.Count > 1 AndAlso quals(i) <> "" Then names(i) = quals(i) & "." & nm
                    Next
                    If _tbl.Columns.Count = n Then
                        _tbl.Rows.Clear()
                    Else
                        _tbl = New DataTable()
                        For i As Integer = 0 To n - 1
                            Dim nm As String = names(i)
                            Dim k As Integer = 1
                            While _tbl.Columns.Contains(nm)
                                nm = names(i) & k
                                k += 1
                            End While
                            _tbl.Columns.Add(nm, kinds(i))
                        Next
                    End If
                    Dim vals(n - 1) As Object
                    While rd.Read()
                        For i As Integer = 0 To n - 1
                            vals(i) = ReadValue(rd, i, kinds(i))
                        Next
                        _tbl.Rows.Add(vals)
                    End While
                End Using
            End Using
            _tbl.AcceptChanges()
            _pos = 0
            _adding = Nothing
        End Sub

        Private Shared Function KindOf(ByVal decl As String) As Type
            Dim d As String = If(decl, "").ToUpperInvariant()
            If d = "" Then Return GetType(Object)
            For Each w As String In {"CHAR", "TEXT", "MEMO", "CLOB", "STRING"}
                If d.Contains(w) Then Return GetType(String)
            Next
            For Each w As String In {"CURRENCY", "MONEY", "DECIMAL", "NUMERIC"}
                If d.Contains(w) Then Return GetType(Decimal)
            Next
            If d.Contains("DATE") OrElse d.Contains("TIME") Then Return GetType(DateTime)
            If d.Contains("BIT") OrElse d.Contains("BOOL") OrElse d.Contains("YESNO") Then Return GetType(Boolean)
            If d.Contains("BIGINT") Then Return GetType(Long)
            If d.Contains("SMALLINT") OrElse d.Contains("SHORT") Then Return GetType(Short)
            If d.Contains("BYTE") OrElse d.Contains("TINYINT") Then Return GetType(Byte)
            If d.Contains("INT") OrElse d.Contains("LONG") OrElse d.Contains("COUNTER") OrElse d.Contains("AUTOINCREMENT") Then Return GetType(Integer)
            If d.Contains("DOUBLE") OrElse d.Contains("FLOAT") OrElse d.Contains("REAL") Then Return GetType(Double)
            If d.Contains("SINGLE") Then Return GetType(Single)
            Return GetType(Object)
        End Function

        Private Shared Function ReadValue(ByVal rd As SqliteDataReader, ByVal i As Integer, ByVal kind As Type) As Object
            If rd.IsDBNull(i) Then Return DBNull.Value
            Dim v As Object
            Try
                v = rd.GetValue(i)
            Catch ex As FormatException
                v = rd.GetString(i)
            End Try
            If kind Is GetType(Object) Then
                If TypeOf v Is Long AndAlso CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue Then Return CInt(v)
                Return v
            End If
            ' 数や日付の列に入った空文字（Jet なら型変換できず Null）
            If TypeOf v Is String AndAlso kind IsNot GetType(String) AndAlso CStr(v).Trim() = "" Then Return DBNull.Value
            If kind Is GetType(DateTime) Then Return If(TypeOf v Is DateTime, v, CDate(v))
            If kind Is GetType(String) Then Return If(TypeOf v Is DateTime, JetFunctions.Iso(CDate(v)), Convert.ToString(v, CultureInfo.InvariantCulture))
            Return Convert.ChangeType(v, kind, CultureInfo.InvariantCulture)
        End Function

        Friend Function CurrentRow() As DataRow
            If _adding IsNot Nothing Then Return _adding
            Dim v As DataView = _tbl.DefaultView
            If _pos < 0 OrElse _pos >= v.Count Then Throw New InvalidOperationException("カレント レコードがありません。")
            Return v(_pos).Row
        End Function

        Friend Function ColumnIndex(ByVal key As Object) As Integer
            If TypeOf key Is String Then
                Dim s As String = CStr(key)
                Dim i As Integer = _tbl.Columns.IndexOf(s)
                If i >= 0 Then Return i
                For i = 0 To _tbl.Columns.Count - 1
                    If String.Equals(JetSql.Fold(_tbl.Columns(i).ColumnName), JetSql.Fold(s), StringComparison.OrdinalIgnoreCase) Then Return i
                Next
                ' DB番号.ToString のように番号が文字列で来る
                If s <> "" AndAlso s.Trim().All(Function(c) Char.IsDigit(c)) Then Return CInt(s)
                Throw New ArgumentException("項目 '" & s & "' はこのレコードセットにありません。")
            End If
            Return CInt(key)
        End Function

        Default Public ReadOnly Property Item(ByVal key As Object) As Field
            Get
                Return Fields(key)
            End Get
        End Property

        Public Function Fields(ByVal key As Object) As Field
            Return New Field(Me, ColumnIndex(key))
        End Function

        Public ReadOnly Property EOF As Boolean
            Get
                Return _adding Is Nothing AndAlso (_pos >= _tbl.DefaultView.Count OrElse _pos < 0)
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                Return _tbl.DefaultView.Count
            End Get
        End Property

        ''' <summary>カレント行の 0 始まりの位置（DataTable の DefaultView、グリッドと同じ並び）。</summary>
        Public Property RecordPostion As Integer
            Get
                Return _pos
            End Get
            Set(value As Integer)
                Flush()
                _pos = value
            End Set
        End Property

        ''' <summary>最後に Update で足した行の AutoNumber。</summary>
        Public ReadOnly Property NewNo As Object
            Get
                Return _newNo
            End Get
        End Property

        Public Property DataSource As DataTable
            Get
                Return _tbl
            End Get
            Set(value As DataTable)
                _tbl = value
                _adding = Nothing
                _pos = 0
            End Set
        End Property

        Public Property Filter As String
            Get
                Return _filter
            End Get
            Set(value As String)
                Flush()
                _filter = value
                _tbl.DefaultView.RowFilter = JetSql.Criteria(value)
                _pos = 0
            End Set
        End Property

        Public Property Sort As String
            Get
                Return _sort
            End Get
            Set(value As String)
                Flush()
                _sort = value
                _tbl.DefaultView.Sort = value
                _pos = 0
            End Set
        End Property

        Public Sub MoveFirst()
            Flush()
            _pos = 0
        End Sub

        Public Sub MoveLast()
            Flush()
            _pos = _tbl.DefaultView.Count - 1
        End Sub

        Public Sub MoveNext()
            Flush()
            If _pos < _tbl.DefaultView.Count Then _pos += 1
        End Sub

        Public Sub MovePrevious()
            Flush()
            If _pos >= 0 Then _pos -= 1
        End Sub

        ' 書きかけの行は移動の前に書き込む（ADO と同じ）
        Private Sub Flush()
            If _db Is Nothing Then Return
            If _adding IsNot Nothing Then
                Update()
            ElseIf _pos >= 0 AndAlso _pos < _tbl.DefaultView.Count AndAlso _tbl.DefaultView(_pos).Row.RowState = DataRowState.Modified Then
                Update()
            End If
        End Sub

        ''' <summary>新しい行。AutoNumber 列にはその場で次の番号を入れる（Jet と同じく Update 前に読める）。</summary>
        Public Sub AddNew(Optional ByVal flag As Boolean = False)
            Flush()
            Dim r As DataRow = _tbl.NewRow()
            If _db IsNot Nothing Then
                For i As Integer = 0 To _baseTbl.Length - 1
                    Dim auto As String = Nothing
                    If _baseTbl(i) IsNot Nothing AndAlso _db.Schema.Auto.TryGetValue(_baseTbl(i), auto) AndAlso String.Equals(auto, _baseCol(i), StringComparison.OrdinalIgnoreCase) Then
                        r(i) = _db.NextId(_baseTbl(i), auto)
                    End If
                Next
            End If
            _tbl.Rows.Add(r)
            _adding = r
        End Sub

        ''' <summary>AddNew の行は INSERT、変えた行は UPDATE（その場で、開いているトランザクションの中）。</summary>
        Public Sub Update()
            Dim r As DataRow = CurrentRow()
            If _db Is Nothing Then
                _adding = Nothing
                Return
            End If
            If _adding IsNot Nothing Then
                InsertRow(r)
                _adding = Nothing
                r.AcceptChanges()
                Dim v As DataView = _tbl.DefaultView
                _pos = v.Count - 1
                For i As Integer = 0 To v.Count - 1
                    If v(i).Row Is r Then _pos = i
                Next
            ElseIf r.RowState = DataRowState.Modified Then
                UpdateRow(r)
                r.AcceptChanges()
            End If
        End Sub

        Private Sub InsertRow(ByVal r As DataRow)
            Dim tables As New List(Of String)
            For i As Integer = 0 To _baseTbl.Length - 1
                If _baseTbl(i) IsNot Nothing AndAlso Not IsDBNull(r(i)) AndAlso Not tables.Contains(_baseTbl(i)) Then tables.Add(_baseTbl(i))
            Next
            For Each t As String In tables
                Dim cols As New List(Of String)
                Using cmd As New SqliteCommand("", _db.Conn)
                    For i As Integer = 0 To _baseTbl.Length - 1
                        If _baseTbl(i) = t AndAlso Not IsDBNull(r(i)) Then
                            cols.Add("[" & _baseCol(i) & "]")
                            cmd.Parameters.AddWithValue("@v" & i, Database.ToDb(r(i)))
                        End If
                    Next
                    cmd.CommandText = "INSERT INTO [" & t & "] (" & String.Join(", ", cols) & ") VALUES (" &
                        String.Join(", ", cols.Select(Function(c, n) cmd.Parameters(n).ParameterName)) & ")"
                    cmd.ExecuteNonQuery()
                End Using
                _newNo = _db.Scalar("SELECT last_insert_rowid()")
                Dim auto As String = Nothing
                If _db.Schema.Auto.TryGetValue(t, auto) Then
                    For i As Integer = 0 To _baseTbl.Length - 1
                        If _baseTbl(i) = t AndAlso String.Equals(_baseCol(i), auto, StringComparison.OrdinalIgnoreCase) Then _newNo = r(i)
                    Next
                End If
                If TypeOf _newNo Is Long Then _newNo = CInt(_newNo)
            Next
        End Sub

        Private Sub UpdateRow(ByVal r As DataRow)
            Dim tables As New List(Of String)
            For i As Integer = 0 To _baseTbl.Length - 1
                If _baseTbl(i) IsNot Nothing AndAlso Not r(i, DataRowVersion.Original).Equals(r(i, DataRowVersion.Current)) AndAlso Not tables.Contains(_baseTbl(i)) Then tables.Add(_baseTbl(i))
            Next
            For Each t As String In tables
                Using cmd As New SqliteCommand("", _db.Conn)
                    Dim sets As New List(Of String)
                    Dim wheres As New List(Of String)
                    Dim keys As List(Of String) = Nothing
                    _db.Schema.Keys.TryGetValue(t, keys)
                    ' 主キーが結果にあればそれで、なければその表の列すべての元の値で行を決める
                    Dim byKey As Boolean = keys IsNot Nothing AndAlso keys.Count > 0 AndAlso
                        keys.All(Function(k) Enumerable.Range(0, _baseTbl.Length).Any(Function(i) _baseTbl(i) = t AndAlso String.Equals(_baseCol(i), k, StringComparison.OrdinalIgnoreCase)))
                    For i As Integer = 0 To _baseTbl.Length - 1
                        If _baseTbl(i) <> t Then Continue For
                        If Not r(i, DataRowVersion.Original).Equals(r(i, DataRowVersion.Current)) Then
                            sets.Add("[" & _baseCol(i) & "] = @s" & i)
                            cmd.Parameters.AddWithValue("@s" & i, Database.ToDb(r(i)))
                        End If
                        If Not byKey OrElse keys.Contains(_baseCol(i), StringComparer.OrdinalIgnoreCase) Then
                            wheres.Add("[" & _baseCol(i) & "] IS @w" & i)
                            cmd.Parameters.AddWithValue("@w" & i, Database.ToDb(r(i, DataRowVersion.Original)))
                        End If
                    Next
                    cmd.CommandText = "UPDATE [" & t & "] SET " & String.Join(", ", sets) & " WHERE " & String.Join(" AND ", wheres)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Sub

        ''' <summary>同じ SQL を流し直す（Sort/Filter はそのまま、カレントは先頭）。</summary>
        Public Sub Requery()
            If _db Is Nothing OrElse _sql Is Nothing Then Return
            Load()
        End Sub

        Public Sub Close()
            _adding = Nothing
        End Sub

        ''' <summary>skip 0 は先頭から（direction が負なら末尾から前へ）、skip 1 以上はカレントから skip 行先から探し、見つかった行の位置を返す。なければ -1（EOF/BOF へ）。</summary>
        Public Function Find(ByVal criteria As String, ByVal skip As Integer, ByVal direction As FTRLibrary.mdlEnum.SearchDirectionEnum) As Integer
            Flush()
            Dim hits As New HashSet(Of DataRow)(_tbl.Select(JetSql.Criteria(criteria)))
            Dim v As DataView = _tbl.DefaultView
            Dim stp As Integer = If(CInt(direction) < 0, -1, 1)
            Dim i As Integer = If(skip = 0, If(stp > 0, 0, v.Count - 1), _pos + skip * stp)
            While i >= 0 AndAlso i < v.Count
                If hits.Contains(v(i).Row) Then
                    _pos = i
                    Return i
                End If
                i += stp
            End While
            _pos = If(stp > 0, v.Count, -1)
            Return -1
        End Function
    End Class

    Public Class Field
        Private ReadOnly _rs As Recordset
        Private ReadOnly _col As Integer

        Friend Sub New(ByVal rs As Recordset, ByVal col As Integer)
            _rs = rs
            _col = col
        End Sub

        ' 取り出したあとに AddNew しても、その時のカレント行を読み書きする
        Public Property Value As Object
            Get
                Return _rs.CurrentRow()(_col)
            End Get
            Set(value As Object)
                _rs.CurrentRow()(_col) = If(value, DBNull.Value)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return Convert.ToString(Value)
        End Function
    End Class
End Namespace
