' DB 層（SQLite 上の Database/Recordset）: プログラムの Jet SQL をそのまま流す。
' SQL は各画面から写し（file:line）、Database へ直接渡す。
Imports FTRLibrary.PCBank.FBWCommon.DB

Public Class DbTests

    Private Shared Function OpenMain() As Database
        Return New Database("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & TestDb.NewMainDb() & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
    End Function

    ' FM_KYS07.vb:377-585 の取込: ヘッダを INSERT、同じ接続の SELECT @@IDENTITY で新番号、明細をその番号で INSERT。
    ' コマンドは BeginTrans の前に取る（FM_SIM06.vb:298-299 と同じ順）。
    <Fact>
    Public Sub ImportTakesNewFileNumberFromIdentity()
        Dim db As Database = OpenMain()
        ' This header is inserted before the transaction and is expected to take the first file
        ' number, which is why the identity read inside the transaction should be 2.
        db.ExecuteNonQuery("INSERT INTO 振込ＨＴTBL(種別名, 処理状態) VALUES (""給与"", ""1"")", True)
        ' The command is taken before BeginTrans and reused for SELECT @@IDENTITY, so the identity
        ' comes from the same connection that ran the insert inside the transaction.
        Dim cmmd As System.Data.Common.DbCommand = db.Command
        db.BeginTrans()
        ' The date between the # signs is the Date concatenated as text in the current culture's
        ' format, and the assertions below expect it read back as 9:05 on 10 June 2024.
        db.ExecuteNonQuery("INSERT INTO 振込ＨＴTBL(種別名, 作成日, 処理状態, データ区分１, ＣＤ区分, 合計金額, 転送状態 ) VALUES (""賞与"", #" & New Date(2024, 6, 10, 9, 5, 0) & "#, ""2"", ""1"", ""0"", ""350000"", ""0"") ", True)
        cmmd.CommandText = "SELECT @@IDENTITY As ID"
        Dim reader As System.Data.Common.DbDataReader = cmmd.ExecuteReader
        reader.Read()
        Dim Row As Integer = reader.Item("ID")
        reader.Close()
        db.ExecuteNonQuery("INSERT INTO 給賞ＤTBL(ファイル識別番号, 振込金額, 明細作成日, 通番 ) VALUES (""" & Row & """, ""350000"", ""2024/06/10 09:05:00"", ""1"") ", True)
        db.CommitTrans()

        Assert.Equal(2, Row)
        ' These names use half-width letters and digits where the inserts used full-width ones
        ' (給賞DTBL, データ区分1), so these reads also check that both spellings reach the same table and
        ' column.
        Dim rs As Recordset = db.Execute("SELECT * FROM 給賞DTBL WHERE ファイル識別番号 = " & Row)
        Assert.Equal(1, rs.RecordCount)
        Assert.Equal(New Date(2024, 6, 10, 9, 5, 0), rs.Fields("明細作成日").Value)
        ' Execute gets a bare table name with a Where clause instead of a SELECT, and is expected
        ' to return the matching header row.
        Dim head As Recordset = db.Execute("振込HTTBL Where (((振込ＨＴTBL.ファイル識別番号) = " & Row & "))")
        Assert.Equal(New Date(2024, 6, 10, 9, 5, 0), head.Fields("作成日").Value)
        Assert.Equal(350000D, head.Fields("合計金額").Value)
        Assert.Equal(1, head.Fields("データ区分1").Value)
        db.Close()
    End Sub

    ' FM_KYM01.EventHandlers.vb:201-240 の一覧 SQL（DISTINCTROW、IIf、Format、&、"…"、Month/Day、val/left/right、INNER JOIN）。
    Private Const ListSql As String =
        "SELECT DISTINCTROW 振込ＨＴTBL.データ送信件数, Left([種別名],2) AS 種別, 振込ＨＴTBL.ファイル内容, " &
        "振込ＨＴTBL.作成日, 振込ＨＴTBL.処理状態, 振込ＨＴTBL.依頼人コード, " &
        "Format(Month([取組日]),""@@"") & ""/"" & Format(Day([取組日]),""@@"") AS 振込日, " &
        "振込ＨＴTBL.預金種目, Format(振込ＨＴTBL.口座番号,'0') as 口座番号 , " &
        "CS処理状態.内容 AS 内容1, CS預金種目.内容 AS 内容2, CS転送状態.内容 AS 内容3, " &
        "振込ＨＴTBL.仕向銀行コード AS 銀行コード, " &
        "IIf([仕向銀行名漢字] Is Null,[仕向銀行名カナ],[仕向銀行名漢字]) AS 銀行名, " &
        "振込ＨＴTBL.ファイル識別番号, " &
        "IIf([依頼人名漢字] Is Null,[依頼人名カナ],[依頼人名漢字]) AS 依頼人名, " &
        "振込ＨＴTBL.仕向支店コード AS 支店コード, " &
        "IIf([仕向支店名漢字] Is Null,[仕向支店名カナ],[仕向支店名漢字]) AS 支店名, " &
        "振込ＨＴTBL.仕向銀行コード, 振込ＨＴTBL.ソート順, 振込ＨＴTBL.種別コード, " &
        " iif(転送日時 is null,null, Format(転送日時,'yyyy') & '/' & Format(val(Format(転送日時,'mm')),'@@') & '/' &" &
        " Format(val(Format(転送日時,'dd')),'@@') & ' ' & Format(val(left(format(転送日時,'hh:nn'),2)),'@@') & ':' &" &
        " right(format(転送日時,'hh:nn'),2)) as 転送日時表示用," &
        "振込ＨＴTBL.宛先, 振込ＨＴTBL.データ送信件数, 振込ＨＴTBL.合計金額  " &
        "FROM ((CS処理状態 INNER JOIN 振込ＨＴTBL ON CS処理状態.コード = 振込ＨＴTBL.処理状態) " &
        "INNER JOIN CS預金種目 ON 振込ＨＴTBL.預金種目 = CS預金種目.コード) " &
        "INNER JOIN CS転送状態 ON 振込ＨＴTBL.転送状態 = CS転送状態.コード " &
        "Where (((振込ＨＴTBL.種別コード) = 11 Or (振込ＨＴTBL.種別コード) = 12)) " &
        "ORDER BY 振込ＨＴTBL.作成日 DESC;"

    ''' <summary>
    ''' made, kanji and moved are spliced into the SQL as written, so callers pass Jet literals such
    ''' as Null, '銀行' or a #…# date, not plain values.
    ''' </summary>
    Private Shared Sub AddFile(ByVal db As Database, ByVal made As String, ByVal kanji As String, ByVal moved As String)
        db.ExecuteNonQuery("INSERT INTO 振込ＨＴTBL(種別名, 作成日, 処理状態, 種別コード, 取組日, 預金種目, 口座番号, 仕向銀行名カナ, 仕向銀行名漢字, 転送日時, 転送状態) " &
                           "VALUES ('給与振込', #" & made & "#, 1, 11, #3/5/2024#, 1, '0001234', 'ﾌﾞｲ', " & kanji & ", " & moved & ", 0)", True)
    End Sub

    <Fact>
    Public Sub FileListShowsJetExpressions()
        Dim db As Database = OpenMain()
        AddFile(db, "2024/03/01 10:00:00", "Null", "Null")
        AddFile(db, "2024/03/02 10:00:00", "'銀行'", "#2024/3/4 9:07:00#")
        ' The list sorts by 作成日 descending, so the first row is the 03/02 file with a bank name
        ' and transfer time, and the second is the 03/01 file with both Null.
        Dim rs As Recordset = db.Execute(ListSql)

        Assert.Equal(2, rs.RecordCount)
        ' Month and Day of #3/5/2024# are 3 and 5, and Format with "@@" pads each to two
        ' characters on the left, giving " 3/ 5"; the '0' format turns the text '0001234' into
        ' 1234.
        Assert.Equal(" 3/ 5", rs.Fields("振込日").Value)
        Assert.Equal("給与", rs.Fields("種別").Value)
        Assert.Equal("1234", rs.Fields("口座番号").Value)
        Assert.Equal("銀行", rs.Fields("銀行名").Value)
        ' #2024/3/4 9:07# gives month and day padded to " 3" and " 4", and hour 9 padded to " 9"
        ' after the separating space (hence two spaces), with 07 taken as the right two characters
        ' of hh:nn.
        Assert.Equal("2024/ 3/ 4  9:07", rs.Fields("転送日時表示用").Value)
        ' データ送信件数 is selected twice, and the second copy is expected to come back as データ送信件数1.
        Assert.True(rs.DataSource.Columns.Contains("データ送信件数1"))
        rs.MoveNext()
        ' With 仕向銀行名漢字 Null the IIf falls back to the kana name, and a Null 転送日時 makes the whole
        ' display expression Null.
        Assert.Equal("ﾌﾞｲ", rs.Fields("銀行名").Value)
        Assert.True(IsDBNull(rs.Fields("転送日時表示用").Value))
    End Sub

    ' FM_KYM01.SharedFunction.vb:305-313: Requery の後、ファイル番号で一覧の行位置を探す。
    <Fact>
    Public Sub FindGivesRowIndexOrNegative()
        Dim db As Database = OpenMain()
        AddFile(db, "2024/03/01 10:00:00", "Null", "Null")
        Dim rec_ichiran As Recordset = db.Execute(ListSql)
        AddFile(db, "2024/03/02 10:00:00", "Null", "Null")
        ' Requery is expected to pick up the file added after Execute. By 作成日 descending the newer
        ' file is row 0, so file number 1 sits at index 1, which Find returns and RecordPostion
        ' repeats.
        rec_ichiran.Requery()

        Assert.Equal(1, rec_ichiran.Find("ファイル識別番号=" & CStr(1), 0, FTRLibrary.mdlEnum.SearchDirectionEnum.lgsdef_Find_Next))
        Assert.Equal(1, rec_ichiran.RecordPostion)
        rec_ichiran.MoveFirst()
        Assert.True(rec_ichiran.Find("ファイル識別番号=" & CStr(9), 0, FTRLibrary.mdlEnum.SearchDirectionEnum.lgsdef_Find_Next) < 0)
        Assert.True(rec_ichiran.EOF)
    End Sub

    ' FM_KYM02.vb:85-108: 空の結果（WHERE 0=1）へ AddNew、列を番号で写して Update、NewNo で新 ID。ロールバックで消える。
    <Fact>
    Public Sub AddNewInTransactionRollsBack()
        Dim db As Database = OpenMain()
        ' This row is expected to take ID 1, which the copy source below selects, so the added row
        ' should get ID 2.
        db.ExecuteNonQuery("INSERT INTO 給賞ＤTBL(ファイル識別番号, 振込金額) VALUES (7, 1000)", True)
        Dim sql As String = "SELECT 給賞ＤTBL.ファイル識別番号, 給賞ＤTBL.ID, 給賞ＤTBL.振込金額, 給賞ＤTBL.明細作成日 From 給賞ＤTBL "
        db.BeginTrans()
        ' WHERE 0=1 returns no rows but still gives the column layout that AddNew and the numbered
        ' Fields need.
        Dim vmo_RS_New As Recordset = db.Execute(sql + " WHERE 0=1 ")
        Dim vmo_RS_Past As Recordset = db.Execute(sql & "WHERE 給賞ＤTBL.ファイル識別番号=7 AND 給賞ＤTBL.ID=1; ")
        vmo_RS_New.AddNew(True)
        vmo_RS_New.Fields(0).Value = vmo_RS_Past.Fields(0).Value
        ' Starting at index 2 skips column 1, the ID, so the new row gets its own number while
        ' ファイル識別番号 and the remaining columns are copied.
        For i As Integer = 2 To vmo_RS_Past.DataSource.Columns.Count - 1
            vmo_RS_New.Fields(i).Value = vmo_RS_Past.Fields(i).Value
        Next
        vmo_RS_New.Fields("明細作成日").Value = New Date(2024, 5, 1)
        vmo_RS_New.Update()
        Dim vml_NewMeisaiNo As Integer = vmo_RS_New.NewNo

        Assert.Equal(2, vml_NewMeisaiNo)
        Dim seen As Recordset = db.Execute("給賞DTBL Where ID = " & vml_NewMeisaiNo)
        Assert.Equal(1000D, seen.Fields("振込金額").Value)
        Assert.Equal(New Date(2024, 5, 1), seen.Fields("明細作成日").Value)
        ' The rollback is expected to undo the Update made through the recordset as well, so the
        ' row just read by ID is gone afterwards.
        db.RollbackTrans()
        Assert.True(db.Execute("給賞DTBL Where ID = " & vml_NewMeisaiNo).EOF)
    End Sub

    ' 002_FbwTelmeza/src/PrintOut.vb:147-160（Tbl_SI2）: 選択リストの別名（納期限年 など）を後の項の Format で使う。
    <Fact>
    Public Sub SelectAliasReusedInLaterItem()
        Dim db As Database = OpenMain()
        db.ExecuteNonQuery("INSERT INTO Ｗ個税ＨＴTBL(納期限, 納付月分) VALUES ('260131', '2605')", True)
        Dim vas_Sql_Str As String = "SELECT DISTINCTROW Ｗ個税ＨＴTBL.ID, Ｗ個税ＨＴTBL.住所, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＨＴTBL.委託者名カナ, Ｗ個税ＨＴTBL.委託者コード, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＨＴTBL.納期限, Val(Left([納期限],2)) AS 納期限年, "
        vas_Sql_Str = vas_Sql_Str & "Val(Mid([納期限],3,2)) AS 納期限月, Val(Right([納期限],2)) AS 納期限日, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＨＴTBL.納付月分, Val(Left([納付月分],2)) AS 納付年, "
        vas_Sql_Str = vas_Sql_Str & "Val(Right([納付月分],2)) AS 納付月, Ｗ個税ＨＴTBL.給与合計件数, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＨＴTBL.給与合計金額, Ｗ個税ＨＴTBL.退職合計件数, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＨＴTBL.退職合計金額, [給与合計件数]+[退職合計件数] AS 合計件数, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＨＴTBL.合計金額, Left(Format$(Now(),'hh:nn:ss'),5) AS 時間, "
        ' 納期限年, 納期限月 and 納期限日 are aliases defined earlier in the same select list. For '260131'
        ' they are 26, 1 and 31, and '@@' pads 1 to " 1", giving "26/ 1/31"; '2605' likewise gives
        ' "26/ 5".
        vas_Sql_Str = vas_Sql_Str & "Format(納期限年, '@@') & '/' & Format(納期限月, '@@') & '/' & Format(納期限日, '@@') AS 納期限2, "
        vas_Sql_Str = vas_Sql_Str & "Format(納付年, '@@') & '/' & Format(納付月, '@@') AS 納付月2 "
        vas_Sql_Str = vas_Sql_Str & "FROM Ｗ個税ＨＴTBL "
        vas_Sql_Str = vas_Sql_Str & "ORDER BY Ｗ個税ＨＴTBL.ID "
        Dim rs As Recordset = db.Execute(vas_Sql_Str)

        Assert.Equal("26/ 1/31", rs.Fields("納期限2").Value)
        Assert.Equal("26/ 5", rs.Fields("納付月2").Value)
        Assert.Equal(26, CInt(rs.Fields("納期限年").Value))
    End Sub

    ' 002_FbwTelmeza/src/FM_SIS08.vb:68-70: mid() の文字列を数 10 と比べる（Jet は数として比べる）。
    <Fact>
    Public Sub TextFunctionComparedWithNumberIsNumeric()
        Dim db As New Database("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & TestDb.NewDb("box") & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
        db.ExecuteNonQuery("INSERT INTO BX個税ＨＴTBL(納期限) VALUES ('051231')", True)
        Dim l_Sql As String = "SELECT "
        ' For '051231' the three pairs are '05', '12' and '31'. Only '05' is below 10, so it
        ' becomes a space plus its second digit, and the result is " 5/12/31".
        l_Sql = l_Sql & "iif(mid(納期限, 1, 2) < 10, space(1) & cstr(mid(納期限, 2, 1)), cstr(mid(納期限, 1, 2))) & '/' & "
        l_Sql = l_Sql & "iif(mid(納期限, 3, 2) < 10, space(1) & cstr(mid(納期限, 4, 1)), cstr(mid(納期限, 3, 2))) & '/' & "
        l_Sql = l_Sql & "iif(mid(納期限, 5, 2) < 10, space(1) & cstr(mid(納期限, 6, 1)), cstr(mid(納期限, 5, 2))) as 取組日・表示用 "
        Dim rs As Recordset = db.Execute(l_Sql & "FROM BX個税ＨＴTBL ")

        Assert.Equal(" 5/12/31", rs.Fields("取組日・表示用").Value)
    End Sub

End Class
