' Stand-in for the maker's DB layer: the Jet (Access) SQL that the programs hand over is rewritten here for SQLite.
'   DISTINCTROW → なし、DELETE * → DELETE、"文字" → '文字'、#日付# → 'yyyy-MM-dd HH:mm:ss'、& → ||（Null は ''）、
'   @@IDENTITY → last_insert_rowid()、True/False → -1/0、VB 関数 → vb_xxx（SQLite 関数、JetFunctions）、
'   PARAMETERS 宣言 → @p0..、識別子は全角英数字を半角に畳み、DB にある綴りへ合わせる。
'   選択リストの中で前の項の別名を使う（Jet は許す）→ その式（括弧付き）に置き換える（FROM の表の実列名なら置き換えない）。
'   文字列関数（Mid 等）の結果と数値リテラルの比較 → Jet と同じく数として比べる（CAST(… AS NUMERIC)）。
'   文字列リテラル・パラメータとの比較 → COLLATE JET（Jet と同じく末尾の空白と大小文字を区別しない）。
Imports System.Globalization
Imports System.Text

Namespace Global.FTRLibrary.PCBank.FBWCommon.DB

    Friend Class JetSql
        Public Sql As String
        ' 結果列ごとの修飾子（"表.列" の表）。選択リストに * があるときは Nothing
        Public Qualifiers As List(Of String)
        Public ParamNames As New List(Of String)
        Public ParamTypes As New List(Of String)
        Public IsQuery As Boolean

        Private Enum K
            Space
            Word
            Str
            DateLit
            Num
            Op
        End Enum

        Private Class Tok
            Public Kind As K
            Public Text As String
            Public Bracketed As Boolean
        End Class

        ' SQL の中で SQLite 関数（vb_ 接頭辞）に振り替える VB 関数
        Private Shared ReadOnly VbFuncs As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "FORMAT", "IIF", "ISNULL", "VAL", "MID", "LEFT", "RIGHT", "SPACE", "CSTR", "STR",
            "MONTH", "DAY", "YEAR", "HOUR", "MINUTE", "TIME", "NOW", "FIRST"}
        Private Shared ReadOnly NotFuncWords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "SELECT", "WHERE", "AND", "OR", "NOT", "ON", "BY", "IN", "AS", "FROM", "WHEN", "THEN", "ELSE",
            "SET", "VALUES", "HAVING", "JOIN", "LIKE", "IS", "CASE"}
        ' 文字列を返す VB 関数（数値リテラルと比べるときは数へ）
        Private Shared ReadOnly TextFuncs As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "vb_FORMAT", "vb_MID", "vb_LEFT", "vb_RIGHT", "vb_SPACE", "vb_CSTR", "vb_STR"}
        Private Shared ReadOnly CompareOps As New HashSet(Of String) From {"=", "<", ">", "<>", "<=", ">=", "!="}
        Private Shared ReadOnly DateFormats As String() = {
            "yyyy/M/d H:mm:ss", "yyyy/M/d H:mm", "yyyy/M/d", "yyyy-M-d H:mm:ss", "yyyy-M-d H:mm", "yyyy-M-d",
            "M/d/yyyy H:mm:ss", "M/d/yyyy h:mm:ss tt", "M/d/yyyy H:mm", "M/d/yyyy"}
        Private Shared ReadOnly TimeFormats As String() = {"H:mm:ss", "H:mm", "h:mm:ss tt"}

        ''' <summary>全角英数字（Ａ-Ｚ、ａ-ｚ、０-９）を半角へ。</summary>
        Public Shared Function Fold(ByVal s As String) As String
            Dim sb As New StringBuilder(s.Length)
            For Each c As Char In s
                If (c >= "Ａ"c AndAlso c <= "Ｚ"c) OrElse (c >= "ａ"c AndAlso c <= "ｚ"c) OrElse (c >= "０"c AndAlso c <= "９"c) Then
                    sb.Append(ChrW(AscW(c) - &HFEE0))
                Else
                    sb.Append(c)
                End If
            Next
            Return sb.ToString()
        End Function

        ''' <summary>日付文字列（#…# の中身、または 4 桁年の日付文字列）を格納形式へ。読めないときは Nothing。</summary>
        Public Shared Function ToIsoDate(ByVal s As String, ByVal allowTimeOnly As Boolean) As String
            Dim d As DateTime
            s = s.Trim()
            If DateTime.TryParseExact(s, DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, d) Then
                Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            End If
            If allowTimeOnly AndAlso DateTime.TryParseExact(s, TimeFormats, CultureInfo.InvariantCulture, DateTimeStyles.NoCurrentDateDefault, d) Then
                Return New DateTime(1899, 12, 30).Add(d.TimeOfDay).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            End If
            Return Nothing
        End Function

        Private Shared Function IsWordChar(ByVal c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "$"c OrElse AscW(c) >= &H3000
        End Function

        Private Shared Function Tokenize(ByVal sql As String) As List(Of Tok)
            Dim toks As New List(Of Tok)
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                Dim t As New Tok
                If Char.IsWhiteSpace(c) Then
                    t.Kind = K.Space
                    t.Text = " "
                    While i < sql.Length AndAlso Char.IsWhiteSpace(sql(i))
                        i += 1
                    End While
                ElseIf c = "'"c OrElse c = """"c Then
                    ' 文字列: '…' と "…"（どちらも重ねた引用符は 1 文字）
                    Dim sb As New StringBuilder
                    i += 1
                    While i < sql.Length
                        If sql(i) = c Then
                            If i + 1 < sql.Length AndAlso sql(i + 1) = c Then
                                sb.Append(c)
                                i += 2
                                Continue While
                            End If
                            Exit While
                        End If
                        sb.Append(sql(i))
                        i += 1
                    End While
                    i += 1
                    t.Kind = K.Str
                    t.Text = sb.ToString()
                ElseIf c = "#"c Then
                    Dim j As Integer = sql.IndexOf("#"c, i + 1)
                    If j < 0 Then j = sql.Length
                    t.Kind = K.DateLit
                    t.Text = sql.Substring(i + 1, j - i - 1)
                    i = j + 1
                ElseIf c = "["c Then
                    Dim j As Integer = sql.IndexOf("]"c, i + 1)
                    If j < 0 Then j = sql.Length
                    t.Kind = K.Word
                    t.Bracketed = True
                    t.Text = sql.Substring(i + 1, j - i - 1)
                    i = j + 1
                ElseIf c = "@"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "@"c Then
                    Dim j As Integer = i + 2
                    While j < sql.Length AndAlso IsWordChar(sql(j))
                        j += 1
                    End While
                    t.Kind = K.Word
                    t.Text = sql.Substring(i, j - i)
                    i = j
                ElseIf c >= "0"c AndAlso c <= "9"c Then
                    Dim j As Integer = i
                    While j < sql.Length AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c)
                        j += 1
                    End While
                    t.Kind = K.Num
                    t.Text = sql.Substring(i, j - i)
                    i = j
                ElseIf IsWordChar(c) Then
                    Dim j As Integer = i
                    While j < sql.Length AndAlso IsWordChar(sql(j))
                        j += 1
                    End While
                    t.Kind = K.Word
                    t.Text = sql.Substring(i, j - i)
                    i = j
                Else
                    t.Kind = K.Op
                    If i + 1 < sql.Length AndAlso "<>=!".IndexOf(c) >= 0 AndAlso "<>=".IndexOf(sql(i + 1)) >= 0 Then
                        t.Text = sql.Substring(i, 2)
                        i += 2
                    Else
                        t.Text = c.ToString()
                        i += 1
                    End If
                End If
                toks.Add(t)
            End While
            Return toks
        End Function

        Private Shared Function NextSolid(ByVal toks As List(Of Tok), ByVal i As Integer) As Integer
            i += 1
            While i < toks.Count AndAlso toks(i).Kind = K.Space
                i += 1
            End While
            Return i
        End Function

        Private Shared Function PrevSolid(ByVal toks As List(Of Tok), ByVal i As Integer) As Integer
            i -= 1
            While i >= 0 AndAlso toks(i).Kind = K.Space
                i -= 1
            End While
            Return i
        End Function

        ''' <summary>Jet SQL を SQLite SQL へ。names は DB の表・列名（畳んだ大文字 → 実名）、extraParams は名前で渡されたパラメータ名。</summary>
        Public Shared Function Translate(ByVal jet As String, ByVal schema As SchemaInfo, Optional ByVal extraParams As IEnumerable(Of String) = Nothing) As JetSql
            Dim names As Dictionary(Of String, String) = schema.Names
            Dim r As New JetSql
            Dim toks As List(Of Tok) = Tokenize(jet)
            Dim first As Integer = NextSolid(toks, -1)

            ' PARAMETERS 名前 型, … ;
            If first < toks.Count AndAlso toks(first).Kind = K.Word AndAlso String.Equals(toks(first).Text, "PARAMETERS", StringComparison.OrdinalIgnoreCase) Then
                Dim j As Integer = NextSolid(toks, first)
                Dim decl As New List(Of String)
                While j < toks.Count AndAlso toks(j).Text <> ";"
                    If toks(j).Kind = K.Op AndAlso toks(j).Text = "," Then
                        If decl.Count > 0 Then r.ParamNames.Add(Fold(decl(0))) : r.ParamTypes.Add(If(decl.Count > 1, decl(1), ""))
                        decl.Clear()
                    ElseIf toks(j).Kind <> K.Space Then
                        decl.Add(toks(j).Text)
                    End If
                    j += 1
                End While
                If decl.Count > 0 Then r.ParamNames.Add(Fold(decl(0))) : r.ParamTypes.Add(If(decl.Count > 1, decl(1), ""))
                toks.RemoveRange(0, Math.Min(j + 1, toks.Count))
                first = NextSolid(toks, -1)
            End If
            Dim paramSet As New List(Of String)(r.ParamNames)
            If extraParams IsNot Nothing Then
                For Each p As String In extraParams
                    If Not paramSet.Contains(Fold(p).ToUpperInvariant(), StringComparer.OrdinalIgnoreCase) Then paramSet.Add(Fold(p))
                Next
            End If
            r.IsQuery = first < toks.Count AndAlso toks(first).Kind = K.Word AndAlso String.Equals(toks(first).Text, "SELECT", StringComparison.OrdinalIgnoreCase)
            If r.IsQuery Then r.Qualifiers = SelectQualifiers(toks, first)
            InlineAliases(toks, schema)
            ' UPDATE 表 SET 表.列 = …: SQLite は SET の列に表名を付けられないので、その表の修飾を外す
            Dim updTarget As String = Nothing
            If first < toks.Count AndAlso String.Equals(toks(first).Text, "UPDATE", StringComparison.OrdinalIgnoreCase) Then
                Dim j As Integer = NextSolid(toks, first)
                If j < toks.Count AndAlso String.Equals(toks(j).Text, "DISTINCTROW", StringComparison.OrdinalIgnoreCase) Then j = NextSolid(toks, j)
                If j < toks.Count Then updTarget = Fold(toks(j).Text)
            End If

            ' 出力片（空白は " "）
            Dim outp As New List(Of String)
            Dim i As Integer = 0
            While i < toks.Count
                Dim t As Tok = toks(i)
                Select Case t.Kind
                    Case K.Space
                        outp.Add(" ")
                    Case K.Str
                        ' A quoted string is rewritten to the 'yyyy-MM-dd HH:mm:ss' storage form
                        ' when its whole text matches this date pattern. Jet keeps a string
                        ' literal exactly as written, so here such text also changes when it goes
                        ' into a text column or is compared with one.
                        Dim iso As String = If(System.Text.RegularExpressions.Regex.IsMatch(t.Text, "^\s*(\d{4}[/-]\d{1,2}[/-]\d{1,2}|\d{1,2}/\d{1,2}/\d{4})(\s+\d{1,2}:\d{2}(:\d{2})?(\s*[AP]M)?)?\s*$"), ToIsoDate(t.Text, False), Nothing)
                        outp.Add("'" & If(iso, t.Text).Replace("'", "''") & "'")
                    Case K.DateLit
                        ' Only the numeric layouts in DateFormats and TimeFormats are read here,
                        ' and any other form throws FormatException. Jet also accepts other forms
                        ' inside #…#, such as dates with month names.
                        Dim iso As String = ToIsoDate(t.Text, True)
                        If iso Is Nothing Then Throw New FormatException("日付リテラルを読めません: #" & t.Text & "#")
                        outp.Add("'" & iso & "'")
                    Case K.Num
                        outp.Add(t.Text)
                        ' Jet は "=5AND" の数と語を分けて読む
                        If i + 1 < toks.Count AndAlso toks(i + 1).Kind = K.Word Then outp.Add(" ")
                    Case K.Op
                        outp.Add(t.Text)
                    Case K.Word
                        Dim nxt As Integer = NextSolid(toks, i)
                        Dim prv As Integer = PrevSolid(toks, i)
                        Dim dotted As Boolean = (prv >= 0 AndAlso toks(prv).Text = "." AndAlso toks(prv).Kind = K.Op) OrElse
                                                (nxt < toks.Count AndAlso toks(nxt).Text = "." AndAlso toks(nxt).Kind = K.Op)
                        Dim callNext As Boolean = nxt < toks.Count AndAlso toks(nxt).Kind = K.Op AndAlso toks(nxt).Text = "("
                        Dim f As String = Fold(t.Text)
                        Dim up As String = f.ToUpperInvariant()
                        If updTarget IsNot Nothing AndAlso nxt < toks.Count AndAlso toks(nxt).Text = "." AndAlso String.Equals(f, updTarget, StringComparison.OrdinalIgnoreCase) Then
                            i = nxt
                        ElseIf t.Bracketed Then
                            Dim pi As Integer = If(dotted, -1, IndexOfName(paramSet, f))
                            If pi >= 0 Then
                                outp.Add("@p" & pi)
                            Else
                                outp.Add("[" & Resolve(names, f) & "]")
                            End If
                        ElseIf up = "DISTINCTROW" Then
                            ' 1 表、または一意なコード表との結合だけなので、落としてよい
                            If i + 1 < toks.Count AndAlso toks(i + 1).Kind = K.Space Then i += 1
                        ElseIf up = "DELETE" AndAlso nxt < toks.Count AndAlso toks(nxt).Text = "*" Then
                            outp.Add("DELETE")
                            i = nxt
                        ElseIf up = "@@IDENTITY" Then
                            outp.Add("last_insert_rowid()")
                        ElseIf callNext AndAlso VbFuncs.Contains(up.TrimEnd("$"c)) Then
                            outp.Add("vb_" & up.TrimEnd("$"c))
                        ElseIf Not dotted AndAlso (up = "TRUE" OrElse up = "FALSE") Then
                            outp.Add(If(up = "TRUE", "-1", "0"))
                        ElseIf Not dotted AndAlso Not callNext AndAlso IndexOfName(paramSet, f) >= 0 Then
                            outp.Add("@p" & IndexOfName(paramSet, f))
                        ElseIf names.ContainsKey(up) Then
                            outp.Add("[" & names(up) & "]")
                        Else
                            outp.Add(f)
                        End If
                End Select
                i += 1
            End While

            NumericCompare(outp)
            JetCollate(outp)

            ' & → ifnull(左,'') || ifnull(右,'')
            Dim amp As Integer = outp.IndexOf("&")
            While amp >= 0
                Dim ls As Integer = OperandStart(outp, amp)
                Dim re As Integer = OperandEnd(outp, amp)
                outp(amp) = "||"
                outp.InsertRange(re + 1, {",", "''", ")"})
                outp.InsertRange(amp + 1, {"ifnull", "("})
                outp.InsertRange(amp, {",", "''", ")"})
                outp.InsertRange(ls, {"ifnull", "("})
                amp = outp.IndexOf("&")
            End While
            r.Sql = String.Concat(outp)
            For n As Integer = r.ParamNames.Count To paramSet.Count - 1
                r.ParamNames.Add(paramSet(n))
                r.ParamTypes.Add("")
            Next
            Return r
        End Function

        Private Shared Function IsKw(ByVal t As Tok, ByVal kw As String) As Boolean
            Return t.Kind = K.Word AndAlso Not t.Bracketed AndAlso String.Equals(t.Text, kw, StringComparison.OrdinalIgnoreCase)
        End Function

        ' 最上位の SELECT の選択リストで、前の項の別名（文中の表の実列名でないもの）を名指す語をその式 ( … ) に置き換える
        Private Shared Sub InlineAliases(ByVal toks As List(Of Tok), ByVal schema As SchemaInfo)
            Dim depth As Integer = 0
            Dim sel As Integer = -1
            For i As Integer = 0 To toks.Count - 1
                If toks(i).Kind = K.Op AndAlso toks(i).Text = "(" Then depth += 1
                If toks(i).Kind = K.Op AndAlso toks(i).Text = ")" Then depth -= 1
                If depth = 0 AndAlso IsKw(toks(i), "SELECT") Then
                    sel = i
                    Exit For
                End If
            Next
            If sel < 0 Then Return
            Dim cols As New HashSet(Of String)
            For Each t As Tok In toks
                Dim c As HashSet(Of String) = Nothing
                If t.Kind = K.Word AndAlso schema.Columns.TryGetValue(Fold(t.Text).ToUpperInvariant(), c) Then cols.UnionWith(c)
            Next
            Dim aliases As New Dictionary(Of String, List(Of Tok))
            Dim result As New List(Of Tok)(toks.GetRange(0, sel + 1))
            Dim item As New List(Of Tok)
            Dim j As Integer = sel + 1
            depth = 0
            Do
                Dim t As Tok = If(j < toks.Count, toks(j), Nothing)
                Dim endList As Boolean = t Is Nothing OrElse (depth = 0 AndAlso IsKw(t, "FROM"))
                If endList OrElse (depth = 0 AndAlso t.Kind = K.Op AndAlso t.Text = ",") Then
                    ' 項の末尾が「AS 別名」なら、式の部分だけ置き換えて別名を覚える
                    Dim last As Integer = PrevSolid(item, item.Count)
                    Dim asAt As Integer = If(last >= 0, PrevSolid(item, last), -1)
                    If asAt < 0 OrElse Not IsKw(item(asAt), "AS") OrElse item(last).Kind <> K.Word Then asAt = item.Count
                    Dim expr As New List(Of Tok)
                    For n As Integer = 0 To asAt - 1
                        Dim x As Tok = item(n)
                        Dim e As List(Of Tok) = Nothing
                        Dim p As Integer = PrevSolid(item, n)
                        Dim q As Integer = NextSolid(item, n)
                        If x.Kind = K.Word AndAlso Not (p >= 0 AndAlso item(p).Text = ".") AndAlso
                           Not (q < item.Count AndAlso (item(q).Text = "." OrElse item(q).Text = "(")) AndAlso
                           aliases.TryGetValue(Fold(x.Text).ToUpperInvariant(), e) Then
                            expr.Add(New Tok With {.Kind = K.Op, .Text = "("})
                            expr.AddRange(e)
                            expr.Add(New Tok With {.Kind = K.Op, .Text = ")"})
                        Else
                            expr.Add(x)
                        End If
                    Next
                    If asAt < item.Count Then
                        Dim name As String = Fold(item(last).Text).ToUpperInvariant()
                        If Not cols.Contains(name) Then aliases(name) = expr
                    End If
                    result.AddRange(expr)
                    result.AddRange(item.GetRange(asAt, item.Count - asAt))
                    item.Clear()
                    If endList Then Exit Do
                    result.Add(t)
                Else
                    If t.Kind = K.Op AndAlso t.Text = "(" Then depth += 1
                    If t.Kind = K.Op AndAlso t.Text = ")" Then depth -= 1
                    item.Add(t)
                End If
                j += 1
            Loop
            If aliases.Count = 0 Then Return
            result.AddRange(toks.GetRange(j, toks.Count - j))
            toks.Clear()
            toks.AddRange(result)
        End Sub

        ' 文字列関数の結果 比較演算子 数値（または 数値 比較演算子 関数）: 関数を CAST(… AS NUMERIC) で包む
        Private Shared Sub NumericCompare(ByVal o As List(Of String))
            Dim i As Integer = 0
            While i < o.Count
                Dim op As Integer = NextIdx(o, i)
                If TextFuncs.Contains(o(i)) AndAlso op < o.Count AndAlso o(op) = "(" Then
                    Dim close As Integer = op
                    Dim depth As Integer = 0
                    Do
                        If o(close) = "(" Then depth += 1
                        If o(close) = ")" Then depth -= 1
                        If depth = 0 Then Exit Do
                        close += 1
                    Loop
                    Dim a As Integer = NextIdx(o, close)
                    Dim b As Integer = PrevIdx(o, i)
                    If (a < o.Count AndAlso CompareOps.Contains(o(a)) AndAlso IsNumLit(o, NextIdx(o, a))) OrElse
                       (b >= 0 AndAlso CompareOps.Contains(o(b)) AndAlso PrevIdx(o, b) >= 0 AndAlso IsNumLit(o, PrevIdx(o, b))) Then
                        o.InsertRange(close + 1, {" ", "AS", " ", "NUMERIC", ")"})
                        o.InsertRange(i, {"CAST", "("})
                        i += 2
                    End If
                End If
                i += 1
            End While
        End Sub

        ' '文字' や @p が比較演算子の片側にあれば（& の項でなければ）COLLATE JET を付ける
        Private Shared Sub JetCollate(ByVal o As List(Of String))
            Dim i As Integer = 0
            While i < o.Count
                If o(i).StartsWith("'") OrElse o(i).StartsWith("@p") Then
                    Dim a As Integer = NextIdx(o, i)
                    Dim b As Integer = PrevIdx(o, i)
                    Dim nextOp As String = If(a < o.Count, o(a), "")
                    Dim prevOp As String = If(b >= 0, o(b), "")
                    If (CompareOps.Contains(nextOp) AndAlso prevOp <> "&") OrElse (CompareOps.Contains(prevOp) AndAlso nextOp <> "&") Then
                        o.InsertRange(i + 1, {" ", "COLLATE", " ", "JET", " "})
                        i += 5
                    End If
                End If
                i += 1
            End While
        End Sub

        Private Shared Function IsNumLit(ByVal o As List(Of String), ByVal i As Integer) As Boolean
            If i < o.Count AndAlso o(i) = "-" Then i = NextIdx(o, i)
            Return i >= 0 AndAlso i < o.Count AndAlso o(i).Length > 0 AndAlso Char.IsDigit(o(i)(0))
        End Function

        Private Shared Function IndexOfName(ByVal list As List(Of String), ByVal name As String) As Integer
            For n As Integer = 0 To list.Count - 1
                If String.Equals(list(n), name, StringComparison.OrdinalIgnoreCase) Then Return n
            Next
            Return -1
        End Function

        Private Shared Function Resolve(ByVal names As Dictionary(Of String, String), ByVal folded As String) As String
            Dim actual As String = Nothing
            If names.TryGetValue(folded.ToUpperInvariant(), actual) Then Return actual
            Return folded
        End Function

        Private Shared Function IsAtom(ByVal s As String) As Boolean
            Return s <> " " AndAlso s <> "(" AndAlso s <> ")" AndAlso s <> "." AndAlso s <> "," AndAlso s <> "&" AndAlso
                   (s.StartsWith("[") OrElse s.StartsWith("'") OrElse s.StartsWith("@") OrElse IsWordChar(s(0)) OrElse s.StartsWith("-"))
        End Function

        Private Shared Function PrevIdx(ByVal o As List(Of String), ByVal i As Integer) As Integer
            i -= 1
            While i >= 0 AndAlso o(i) = " "
                i -= 1
            End While
            Return i
        End Function

        Private Shared Function NextIdx(ByVal o As List(Of String), ByVal i As Integer) As Integer
            i += 1
            While i < o.Count AndAlso o(i) = " "
                i += 1
            End While
            Return i
        End Function

        ' & の左の項の先頭
        Private Shared Function OperandStart(ByVal o As List(Of String), ByVal amp As Integer) As Integer
            Dim i As Integer = PrevIdx(o, amp)
            Do
                If o(i) = ")" Then
                    Dim depth As Integer = 0
                    Do
                        If o(i) = ")" Then depth += 1
                        If o(i) = "(" Then depth -= 1
                        If depth = 0 Then Exit Do
                        i -= 1
                    Loop
                    Dim p As Integer = PrevIdx(o, i)
                    If p >= 0 AndAlso IsAtom(o(p)) AndAlso Not o(p).StartsWith("'") AndAlso Not NotFuncWords.Contains(o(p)) Then i = p
                End If
                Dim d As Integer = PrevIdx(o, i)
                If d >= 1 AndAlso o(d) = "." Then
                    i = PrevIdx(o, d)
                Else
                    Return i
                End If
            Loop
        End Function

        ' & の右の項の末尾
        Private Shared Function OperandEnd(ByVal o As List(Of String), ByVal amp As Integer) As Integer
            Dim i As Integer = NextIdx(o, amp)
            Do
                Dim n As Integer = NextIdx(o, i)
                If o(i) <> "(" AndAlso n < o.Count AndAlso o(n) = "(" AndAlso Not NotFuncWords.Contains(o(i)) Then i = n
                If o(i) = "(" Then
                    Dim depth As Integer = 0
                    Do
                        If o(i) = "(" Then depth += 1
                        If o(i) = ")" Then depth -= 1
                        If depth = 0 Then Exit Do
                        i += 1
                    Loop
                End If
                Dim d As Integer = NextIdx(o, i)
                If d < o.Count AndAlso o(d) = "." Then
                    i = NextIdx(o, d)
                Else
                    Return i
                End If
            Loop
        End Function

        ' 最上位の選択リストの項ごとの修飾子（"表.列" だけの項なら表名、ほかは ""）
        Private Shared Function SelectQualifiers(ByVal toks As List(Of Tok), ByVal sel As Integer) As List(Of String)
            Dim quals As New List(Of String)
            Dim item As New List(Of Tok)
            Dim depth As Integer = 0
            Dim i As Integer = NextSolid(toks, sel)
            While i <= toks.Count
                Dim t As Tok = If(i < toks.Count, toks(i), Nothing)
                Dim endList As Boolean = t Is Nothing OrElse (depth = 0 AndAlso t.Kind = K.Word AndAlso Not t.Bracketed AndAlso String.Equals(t.Text, "FROM", StringComparison.OrdinalIgnoreCase))
                If endList OrElse (depth = 0 AndAlso t.Kind = K.Op AndAlso t.Text = ",") Then
                    item.RemoveAll(Function(x) x.Kind = K.Space OrElse (x.Kind = K.Word AndAlso Not x.Bracketed AndAlso
                                       (String.Equals(x.Text, "DISTINCTROW", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(x.Text, "DISTINCT", StringComparison.OrdinalIgnoreCase))))
                    If item.Exists(Function(x) x.Kind = K.Op AndAlso x.Text = "*") Then Return Nothing
                    If item.Count = 3 AndAlso item(0).Kind = K.Word AndAlso item(1).Text = "." AndAlso item(2).Kind = K.Word Then
                        quals.Add(item(0).Text)
                    Else
                        quals.Add("")
                    End If
                    item.Clear()
                    If endList Then Exit While
                Else
                    If t.Kind = K.Op AndAlso t.Text = "(" Then depth += 1
                    If t.Kind = K.Op AndAlso t.Text = ")" Then depth -= 1
                    item.Add(t)
                End If
                i += 1
            End While
            Return quals
        End Function

        ''' <summary>Find/Filter の条件（ADO 形式）を DataView の式へ: "…" → '…'。</summary>
        Public Shared Function Criteria(ByVal s As String) As String
            If s Is Nothing Then Return ""
            Dim sb As New StringBuilder
            For Each t As Tok In Tokenize(s)
                Select Case t.Kind
                    Case K.Str
                        sb.Append("'").Append(t.Text.Replace("'", "''")).Append("'")
                    Case K.DateLit
                        sb.Append("#").Append(t.Text).Append("#")
                    Case K.Word
                        sb.Append(If(t.Bracketed, "[" & t.Text & "]", t.Text))
                    Case Else
                        sb.Append(t.Text)
                End Select
            Next
            Return sb.ToString()
        End Function
    End Class

End Namespace
