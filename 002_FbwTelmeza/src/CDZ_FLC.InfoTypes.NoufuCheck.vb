' Defines plain value structures that describe file and database settings for conversion work and
' fee amounts, plus a private check that reports whether a 納付 code exists in the CS納付 table. The
' check builds a COUNT query from the code, runs it through the shared vgo_DB connection and maps
' the count to a Boolean.
Option Strict Off
Option Explicit On

Imports PCBank.FBWCommon.TraceLog
Imports FTRLibrary
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Module CDZ_FLC

    Public Structure InfoZENTXT
        Dim InFileName As String      '入力ファイル名
        Dim RecSize As Integer        '出力レコードサイズ
        Dim flgCRLF As Integer        'CRLF有無フラグ  0:なし、1:あり
        Dim flgEOF As Integer         'EOF有無フラグ  0:なし、1:あり
        Dim OutFileName As String     '出力ファイル名
        Dim TextType As Integer       'テキスト種類    0:SJIS、1:EBC、2:ASC、3:指定なし、99:その他
        Dim Syubetu As Integer        '情報データファイル
        Dim DBName As String
    End Structure

    Public Structure InfoDBTXT
        Dim DBName As String
        Dim Syubetu As Integer
        Dim DBfno As Integer
        Dim FileName As String        'ファイル名
        Dim TextType As Integer       'テキスト種類    0:SJIS、1:EBC、2:ASC、3:指定なし、99:その他
    End Structure

    Public Structure InfoDBZEN
        Dim DBName As String
        Dim Syubetu As Integer
        Dim DBfno As Integer
        Dim FileName As String        '入力ファイル名
        Dim RecSize As Integer        '出力レコードサイズ
        Dim flgCRLF As Integer        'CRLF有無フラグ  0:なし、1:あり
        Dim flgEOF As Integer         'EOF有無フラグ  0:なし、1:あり
    End Structure

    ''' <summary>
    ''' Amount fields are Decimal, so they carry exact decimal values rather than floating-point
    ''' ones.
    ''' </summary>
    Public Structure InfoTESURYO
        Dim DBName As String
        Dim Kingaku As Decimal
        Dim dBankCD As String
        Dim dSitencd As String
        Dim FuriKubun As Integer
        Dim tesuryoK As Decimal
        Dim tesuryoJ As Decimal
    End Structure

    Private Function pnfs_fncNoufuCheck(ByVal vrs_strNoufu As String, ByVal vrs_NoufuChk As Boolean) As Boolean
        '***************************************************************************
        '  機能：　納付情報が存在しているか調べる。
        '  戻値：　True=存在する False=存在しない
        '***************************************************************************

        Dim rs_work As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim str_SQL As String
        Dim nRetSts As Boolean

        'バッチログ
        DebugLog(vgs_UserID, "開始")

        ' The code is concatenated unquoted into the WHERE clause, so only IsNumeric input is
        ' queried; a value such as "12a" returns False with no database call.
        If IsNumeric(vrs_strNoufu) = True Then
            'Select Count処理
            If vrs_NoufuChk Then
                ' With vrs_NoufuChk True, only rows whose 旧フォーマットフラグ is 1 are counted, so a code
                ' found only in other rows returns False.
                str_SQL = "SELECT COUNT(*) AS KENSU FROM CS納付 " & _
                    "WHERE コード=" & vrs_strNoufu & " AND 旧フォーマットフラグ=1;"
            Else
                str_SQL = "SELECT COUNT(*) AS KENSU FROM CS納付 " & _
                    "WHERE コード=" & vrs_strNoufu & ";"
            End If

            rs_work = vgo_DB.Execute(str_SQL)

            'レコード無し
            If rs_work.Fields("KENSU").Value = 0 Then

                nRetSts = False

            Else

                nRetSts = True

            End If
        Else
            nRetSts = False
        End If

        'バッチログ
        DebugLog(vgs_UserID, "終了")

        ' Both debug log calls run on every path, including the non-numeric one.
        pnfs_fncNoufuCheck = nRetSts

    End Function
End Module
