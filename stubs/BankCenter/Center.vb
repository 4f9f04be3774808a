' Stand-in for the bank's centre: the host that FileSend hands the programs' files and requests to (in-process,
' no network). It keeps its own files in Center.Folder:
'   centers.txt   its settings, one line per company (当方センター):
'                 銀行センター確認コード,当方センター確認コード,通信暗証,送信暗証,承認暗証
'   accounts.txt  the withdrawal account of each company by its contract, one line per 委託者コード (the 個人地方税 file
'                 does not carry it; the total report gives it back):
'                 委託者コード,銀行コード,銀行名カナ,支店名カナ,預金種目,口座番号
'   <当方センター確認コード>\<yyyyMMdd>\<系>_<HHmmssfff>.dat   each file received that day, as sent (系 = サービス番号 \ 10)
'   <当方センター確認コード>\承認.txt                          the approvals received, one 200-byte record and its service a line
' Services: 221/231/251/257 send, 222/232/252 inquiry (全明細), 223/233/253 inquiry (合計のみ),
' 214/224/234/254 total report, 215/225/235/255 approval (総合・給与・賞与・個人地方税).
Imports System.Text

Public Class Center

    ''' <summary>センターのフォルダ（設定ファイル centers.txt と受け付けたファイルの置き場）</summary>
    Public Shared Property Folder As String

    Private Shared ReadOnly Sjis As Encoding = Encoding.GetEncoding(932)

    ''' <summary>
    ''' Serves one request. request holds the records sent (send, approval); answer receives the records the
    ''' centre returns (inquiry, total report), or the reason of a refusal. Returns 0 when served, 1 when refused
    ''' (unknown centre or company, wrong password), -1 when it cannot be served (unknown service, nothing sent).
    ''' </summary>
    Public Shared Function Exchange(ByVal service As Integer, ByVal bankCode As String, ByVal ownCode As String,
                                    ByVal pass1 As String, ByVal pass2 As String, ByVal itakuCode As String,
                                    ByVal date1 As String, ByVal date2 As String, ByVal date3 As String,
                                    ByVal request As List(Of String), ByVal answer As List(Of String)) As Integer
        Dim kind As Integer
        Select Case service
            Case 221, 231, 251, 257 : kind = 1      '送信
            Case 222, 232, 252 : kind = 2           '照会（全明細）
            Case 223, 233, 253 : kind = 3           '照会（合計のみ）
            Case 214, 224, 234, 254 : kind = 4      '合計報告
            Case 215, 225, 235, 255 : kind = 5      '承認
            Case Else : Return -1
        End Select

        ' 通信暗証はどのサービスでも、送信暗証は送信と照会、承認暗証は承認で照合する
        Dim entry As String() = FindEntry(bankCode, ownCode)
        ' 受け付けないときは、その理由を answer に返す
        If entry Is Nothing Then answer.Add("センター確認コードが登録されていません") : Return 1
        If entry(2) <> Trim(pass1) Then answer.Add("通信暗証が違います") : Return 1
        If kind <= 3 AndAlso entry(3) <> Trim(pass2) Then answer.Add("送信暗証が違います") : Return 1
        If kind = 5 AndAlso entry(4) <> Trim(pass2) Then answer.Add("承認暗証が違います") : Return 1

        Dim home As String = Path.Combine(Folder, entry(1))
        Dim fam As String = CStr(service \ 10)
        Dim recs As List(Of String) = request.Select(Function(l) l.Replace(ChrW(26), "")).Where(Function(l) Trim(l) <> "").ToList()
        Select Case kind
            Case 1
                If Not recs.Any(Function(r) r.StartsWith("1")) Then Return -1
                Dim day As String = Path.Combine(home, Now.ToString("yyyyMMdd"))
                Directory.CreateDirectory(day)
                File.WriteAllLines(Path.Combine(day, fam & "_" & Now.ToString("HHmmssfff") & ".dat"), recs)
            Case 2, 3
                Inquire(Path.Combine(home, Now.ToString("yyyyMMdd")), fam, kind = 3, answer)
            Case 4
                Report(home, fam, itakuCode, date1, date2, date3, answer)
            Case 5
                If recs.Count = 0 Then Return -1
                Directory.CreateDirectory(home)
                File.AppendAllText(Path.Combine(home, "承認.txt"), recs(0) & " " & service & vbCrLf)
        End Select
        Return 0
    End Function

    ''' <summary>centers.txt の行のうち、銀行センター確認コードと当方センター確認コードが合うもの</summary>
    Private Shared Function FindEntry(ByVal bankCode As String, ByVal ownCode As String) As String()
        For Each line As String In File.ReadAllLines(Path.Combine(Folder, "centers.txt"))
            Dim f As String() = line.Split(","c).Select(Function(s) Trim(s)).ToArray()
            If f.Length >= 5 AndAlso f(0) = Trim(bankCode) AndAlso f(1) = Trim(ownCode) Then Return f
        Next
        Return Nothing
    End Function

    ''' <summary>accounts.txt の行のうち、委託者コードが合うもの（なければ空）</summary>
    Private Shared Function FindAccount(ByVal company As String) As String()
        Dim list As String = Path.Combine(Folder, "accounts.txt")
        If Not File.Exists(list) Then Return New String() {}
        For Each line As String In File.ReadAllLines(list)
            Dim f As String() = line.Split(","c).Select(Function(s) Trim(s)).ToArray()
            If f(0) = Trim(company) Then Return f
        Next
        Return New String() {}
    End Function

    ''' <summary>照会：その日に受け付けたファイルのヘッダー・データ・トレーラーを送信順に返し、エンドで締める</summary>
    Private Shared Sub Inquire(ByVal day As String, ByVal fam As String, ByVal totalsOnly As Boolean, ByVal answer As List(Of String))
        If Directory.Exists(day) Then
            For Each f As String In Directory.GetFiles(day, fam & "_*.dat").OrderBy(Function(s) s)
                For Each r As String In File.ReadAllLines(f)
                    If r.StartsWith("1") OrElse r.StartsWith("8") OrElse (r.StartsWith("2") AndAlso Not totalsOnly) Then answer.Add(r)
                Next
            Next
        End If
        answer.Add("9".PadRight(120))
    End Sub

    ''' <summary>
    ''' 合計報告：受け付けたファイル（ヘッダーからトレーラーまで）ごとに 200 バイトの報告レコードを返す。
    ''' 委託者コード、送信日 date2 (mmdd)、振込指定日 date1 (mmdd) または納期限 date3 で絞る（0 埋めは指定なし）。
    ''' </summary>
    Private Shared Sub Report(ByVal home As String, ByVal fam As String, ByVal itakuCode As String, ByVal date1 As String,
                              ByVal date2 As String, ByVal date3 As String, ByVal answer As List(Of String))
        If Not Directory.Exists(home) Then Exit Sub
        Dim approvals As String() = If(File.Exists(Path.Combine(home, "承認.txt")), File.ReadAllLines(Path.Combine(home, "承認.txt")), New String() {})
        Dim tax As Boolean = (fam = "25")
        For Each dayDir As String In Directory.GetDirectories(home).OrderBy(Function(s) s)
            Dim day As Date = Date.ParseExact(Path.GetFileName(dayDir), "yyyyMMdd", Nothing)
            If Not Blank(date2) AndAlso Trim(date2) <> day.ToString("MMdd") Then Continue For
            For Each f As String In Directory.GetFiles(dayDir, fam & "_*.dat").OrderBy(Function(s) s)
                Dim head As String = Nothing
                For Each r As String In File.ReadAllLines(f)
                    If r.StartsWith("1") Then head = r
                    If Not r.StartsWith("8") OrElse head Is Nothing Then Continue For
                    Dim company As String = Mid(head, 5, 10)
                    Dim due As String = If(tax, Mid(head, 18, 6), Mid(head, 55, 4))
                    If Trim(itakuCode) <> "" AndAlso Trim(company) <> Trim(itakuCode) Then Continue For
                    If Not Blank(If(tax, date3, date1)) AndAlso Trim(If(tax, date3, date1)) <> due Then Continue For

                    ' 振込指定日は取組日 (mmdd) に年を付ける。受付日より前の月日なら翌年
                    Dim key As String = If(tax, Fit(due, 6) & "  ",
                                           CStr(If(due < day.ToString("MMdd"), day.Year + 1, day.Year)) & due) & day.ToString("yyyyMMdd")
                    Dim count As Decimal = CDec(Val(If(tax, Mid(r, 38, 7), Mid(r, 2, 6))))
                    Dim amount As Decimal = CDec(Val(If(tax, Mid(r, 45, 11), Mid(r, 8, 12))))
                    ' 承認レコードは振込指定日・納期限を yymmdd と空白 2 桁で持つ
                    Dim approved As Boolean = approvals.Any(Function(a) Trim(Bytes(a, 5, 10)) = Trim(company) AndAlso Bytes(a, 15, 16) = If(tax, key, Mid(key, 3, 6) & "  " & Mid(key, 9)))

                    Dim rec As New StringBuilder("1")
                    rec.Append(Fit(Mid(head, 2, 2), 2)).Append(Fit(Mid(head, 4, 1), 1)).Append(Fit(company, 10)).Append(key)
                    If tax Then
                        ' 出金口座はその委託者の設定 accounts.txt から（数字の欄は値がなければ 0 埋め）
                        Dim acct As String() = FindAccount(company)
                        rec.Append(Fit(Mid(head, 28, 40), 40)).Append(Num(Val(Setting(acct, 1)), 4)).Append(Fit(Setting(acct, 2), 15))
                        rec.Append(Fit(Mid(head, 15, 3), 4)).Append(Fit(Setting(acct, 3), 15)).Append(Num(Val(Setting(acct, 4)), 1)).Append(Num(Val(Setting(acct, 5)), 8))
                    Else
                        rec.Append(Fit(Mid(head, 15, 40), 40)).Append(Fit(Mid(head, 59, 4), 4)).Append(Fit(Mid(head, 63, 15), 15))
                        rec.Append(Fit(Mid(head, 78, 3), 4)).Append(Fit(Mid(head, 81, 15), 15)).Append(Fit(Mid(head, 96, 1), 1)).Append(Fit(Mid(head, 97, 7), 8))
                    End If
                    rec.Append(Num(count, 7)).Append(Num(amount, 15))
                    rec.Append(Num(If(approved, count, 0D), 7)).Append(Num(If(approved, amount, 0D), 15))     '既報告
                    rec.Append(Num(If(approved, 0D, count), 7)).Append(Num(If(approved, 0D, amount), 15))     '追加報告
                    rec.Append(If(approved, "1", "0")).Append(Space(16))
                    answer.Add(rec.ToString())
                    head = Nothing
                Next
            Next
        Next
    End Sub

    Private Shared Function Setting(ByVal entry As String(), ByVal i As Integer) As String
        Return If(i < entry.Length, entry(i), "")
    End Function

    Private Shared Function Blank(ByVal d As String) As Boolean
        Return Trim(d & "").Replace("0", "") = ""
    End Function

    ''' <summary>Shift-JIS で n バイトに詰める（長ければ切り、短ければ空白を足す）</summary>
    Private Shared Function Fit(ByVal s As String, ByVal n As Integer) As String
        Dim t As New StringBuilder
        For Each c As Char In s
            If Sjis.GetByteCount(t.ToString() & c) > n Then Exit For
            t.Append(c)
        Next
        Return t.ToString() & Space(n - Sjis.GetByteCount(t.ToString()))
    End Function

    Private Shared Function Bytes(ByVal s As String, ByVal start As Integer, ByVal n As Integer) As String
        Dim b As Byte() = Sjis.GetBytes(s)
        If b.Length < start Then Return ""
        Return Sjis.GetString(b, start - 1, Math.Min(n, b.Length - start + 1))
    End Function

    Private Shared Function Num(ByVal v As Decimal, ByVal n As Integer) As String
        Return Format(v, New String("0"c, n))
    End Function

End Class
