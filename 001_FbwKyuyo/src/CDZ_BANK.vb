Imports FTRLibrary.PCBank.FBWCommon.DB
'******************************************************************************
'   CDZ_BANK : 金融機関マスタ（cdz_Common.vgo_KinyuDB の 銀行TBL／支店TBL）の検索と登録
'   検索の戻値：0 該当なし、1 該当あり、2 マスタを読めない
'******************************************************************************
Public Module CDZ_BANK

    '==============================================================================
    '   機能：銀行コードで銀行名（カナ・漢字）を探す
    '==============================================================================
    Public Function pffs_BankFind(ByVal vrs_BankCd As String, ByRef vrs_Kana As String, ByRef vrs_Kanji As String) As Integer
        ' Looks a bank up by its code alone and returns pnfs_Find's 0, 1 or 2; the two name
        ' outputs are set only when 1 is returned.
        Return pnfs_Find("SELECT 銀行名カナ AS カナ, 銀行名漢字 AS 漢字 FROM " & cdz_GOM.cgs_GINKO_TBL & " WHERE 銀行コード = ?", vrs_Kana, vrs_Kanji, vrs_BankCd)
    End Function

    '==============================================================================
    '   機能：銀行コード・支店コードで支店名（カナ・漢字）を探す
    '==============================================================================
    Public Function pffs_BranchFind(ByVal vrs_BankCd As String, ByVal vrs_BankKana As String, ByVal vrs_BranchCd As String, ByRef vrs_Kana As String, ByRef vrs_Kanji As String) As Integer
        ' The bank code and the branch code fill the two placeholders in that order; vrs_BankKana
        ' plays no part in the search.
        Return pnfs_Find("SELECT 支店名カナ AS カナ, 支店名漢字 AS 漢字 FROM " & cdz_GOM.cgs_SITEN_TBL & " WHERE 銀行コード = ? AND 支店コード = ?", vrs_Kana, vrs_Kanji, vrs_BankCd, vrs_BranchCd)
    End Function

    ''' <summary>
    ''' Shared by both lookups: the keys are bound in order to the ? placeholders, and the aliases
    ''' カナ and 漢字 let one reader body serve both tables. Only the first matching row is read.
    ''' </summary>
    Private Function pnfs_Find(ByVal vrs_Sql As String, ByRef vrs_Kana As String, ByRef vrs_Kanji As String, ByVal ParamArray vra_Key() As Object) As Integer
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Try
            ' With no master connection open, 2 is returned without querying.
            If cdz_Common.vgo_KinyuDB Is Nothing Then Return 2
            Using lo_Rd As System.Data.Common.DbDataReader = cdz_Common.pffs_ParamCommand(cdz_Common.vgo_KinyuDB, vrs_Sql, vra_Key).ExecuteReader()
                ' No matching row gives 0 and leaves the ByRef names as the caller passed them.
                If Not lo_Rd.Read() Then Return 0
                ' Appending "" turns a null name into an empty string rather than failing.
                vrs_Kana = lo_Rd("カナ") & ""
                vrs_Kanji = lo_Rd("漢字") & ""
                Return 1
            End Using
        Catch ex As Exception
            ' Any failure, including a bad query, is logged and reported as 2, the same code as a
            ' missing connection.
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            Return 2
        Finally
            ' Runs on every exit, including the early Returns inside the Using block.
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        End Try
    End Function

    '==============================================================================
    '   機能：銀行をマスタに登録する（あれば名前を更新）
    '==============================================================================
    Public Sub pfss_BankTouroku(ByVal vrs_BankCd As String, ByVal vrs_Kana As String, ByVal vrs_Kanji As String)
        ' The values are ordered kana, kanji, code to match both statements' placeholders; the
        ' code comes last because pnss_Touroku checks the final value for blank.
        pnss_Touroku("UPDATE " & cdz_GOM.cgs_GINKO_TBL & " SET 銀行名カナ = ?, 銀行名漢字 = ? WHERE 銀行コード = ?",
                     "INSERT INTO " & cdz_GOM.cgs_GINKO_TBL & " (銀行名カナ, 銀行名漢字, 銀行コード) VALUES (?, ?, ?)",
                     vrs_Kana, vrs_Kanji, vrs_BankCd)
    End Sub

    '==============================================================================
    '   機能：支店をマスタに登録する（あれば名前を更新）
    '==============================================================================
    Public Sub pfss_BranchTouroku(ByVal vrs_BankCd As String, ByVal vrs_BankKana As String, ByVal vrs_BranchCd As String, ByVal vrs_Kana As String, ByVal vrs_Kanji As String)
        ' The branch code is the final value, so a blank branch code skips registration, while a
        ' blank bank code does not.
        pnss_Touroku("UPDATE " & cdz_GOM.cgs_SITEN_TBL & " SET 支店名カナ = ?, 支店名漢字 = ?, 銀行名カナ = ? WHERE 銀行コード = ? AND 支店コード = ?",
                     "INSERT INTO " & cdz_GOM.cgs_SITEN_TBL & " (支店名カナ, 支店名漢字, 銀行名カナ, 銀行コード, 支店コード) VALUES (?, ?, ?, ?, ?)",
                     vrs_Kana, vrs_Kanji, vrs_BankKana, vrs_BankCd, vrs_BranchCd)
    End Sub

    ''' <summary>
    ''' Tries the UPDATE first and runs the INSERT only when the UPDATE returns 0, so a new code is
    ''' added and an existing one renamed.
    ''' </summary>
    Private Sub pnss_Touroku(ByVal vrs_Update As String, ByVal vrs_Insert As String, ByVal ParamArray vra_Val() As Object)
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' コードが空なら登録しない。マスタが開けないときは登録せずに続ける（明細の保存は済んでいる）。
        If cdz_Common.vgo_KinyuDB Is Nothing OrElse Trim(vra_Val(vra_Val.Length - 1) & "") = "" Then
            ' The skip path logs its end here because it leaves before the Try.
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        Try
            ' Both statements take the same value array, so their placeholders must list the
            ' columns in the same order.
            If cdz_Common.pffs_ExecParam(cdz_Common.vgo_KinyuDB, vrs_Update, vra_Val) = 0 Then
                cdz_Common.pffs_ExecParam(cdz_Common.vgo_KinyuDB, vrs_Insert, vra_Val)
            End If
        Catch ex As Exception
            ' A failed write is only logged; the caller carries on without knowing.
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
        End Try
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Module
