' Decides which transmission reports are produced automatically and produces them. pfss_Set_Print
' must run first. It sets the module-wide vgs_PrintType from a license file when that file exists;
' otherwise it reads the option settings table, which also supplies vgs_PrintDensou.
' pfss_AutoPrint then queries the successful history rows for the current date, end time and up to
' three service codes. It passes those rows through cdz_AcRp.pfss_PrintReport to AR_TU003,
' AR_TU002 or AR_TU004, depending on those two values. pffs_GetPrintTitle derives the title text
' from the same print type.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports PCBank.FBWCommon
Imports System.IO

Module cdz_aout

    Dim vms_PrintID As Integer
    '定数
    Public Const cgs_FBLicsRPFile As String = "FBLicsRP.lis"
    ''' <summary>
    ''' The first line of the license file must equal this text exactly for type 2 output to be
    ''' enabled.
    ''' </summary>
    Public Const cgs_FBLicsRPtext As String = "FB_License_<LICENSE_KEY>"
    ''' <summary>
    ''' Set only by pfss_Set_Print, to one of the cgs_PrintType constants below.
    ''' </summary>
    Public vgs_PrintType As Integer
    ''' <summary>
    ''' Copied from the option table; pfss_AutoPrint prints the AR_TU004 total sheet only when it is
    ''' 1. It is not touched when the license file exists.
    ''' </summary>
    Public vgs_PrintDensou As Integer

    Public Const cgs_PrintType0 As Integer = 0          '（自動出力なし）
    Public Const cgs_PrintType1 As Integer = 1          '（FBデータのみ自動出力）
    Public Const cgs_PrintType2 As Integer = 2          '（FB専門パック自動出力）

    Public Const cgs_PrintTitle1 As String = "送信記録票"
    Public Const cgs_PrintTitle2 As String = "内容承認連絡票"

    Dim vms_APDAY As String

    '==============================================================================
    '   機能： pfss_AutoPrint
    '   概要：
    '
    '   備考：
    '   引数： （I/ )   Form
    '　　　　   （I/ )   int
    '　　戻値：           Nothing
    '==============================================================================
    Public Sub pfss_AutoPrint(ByRef vrs_Form As System.Windows.Forms.Form, ByRef vms_Servis1 As Integer, Optional ByRef vms_Servis2 As Integer = 0, Optional ByRef vms_Servis3 As Integer = 0)
        TraceLog.DebugLog(vgs_UserID, "開始")

        ' Nothing is printed and no query runs when both automatic outputs are off.
        If vgs_PrintType = 0 Then
            If vgs_PrintDensou = 0 Then
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        Dim pms_Sql As String
        Dim pms_Sql1 As String
        Dim pms_Rs As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim pms_Rs1 As FTRLibrary.PCBank.FBWCommon.DB.Recordset

        vms_PrintID = 1

        ' Builds an Access date literal in #m/d/yyyy# order without zero padding, which Access
        ' reads as month/day/year.
        pms_Sql1 = "#" & Support.Format(vgs_Date, "m") & "/" & Support.Format(vgs_Date, "d") & "/" & Support.Format(vgs_Date, "yyyy") & "#"
        pms_Sql = ""
        pms_Sql = pms_Sql & "SELECT Format([通信履歴TBL].[通信日付],'yyyy') & '年' & Format(Format([通信履歴TBL].[通信日付],'m'),'@@') & '月' & Format(Format([通信履歴TBL].[通信日付],'d'),'@@') & '日' AS 通信日, "
        pms_Sql = pms_Sql & "通信履歴TBL.開始時間 , 通信履歴TBL.終了時間 ,"
        pms_Sql = pms_Sql & "Format(Hour([通信履歴TBL].[終了時間]),'@@') & '時' & Format(Minute([通信履歴TBL].[終了時間]),'00') & '分' as 送信時間, "
        pms_Sql = pms_Sql & "通信履歴TBL.会社コード, 通信履歴TBL.指定日,"
        pms_Sql = pms_Sql & "Format([通信履歴TBL].[合計件数],'#,##0') as 総合計件数, "
        pms_Sql = pms_Sql & "Format([通信履歴TBL].[合計金額],'#,##0') as 総合計金額, "
        pms_Sql = pms_Sql & "通信履歴TBL.サービス名, 通信履歴TBL.通信結果, 通信履歴TBL.銀行確認, 通信履歴TBL.当方確認 "
        pms_Sql = pms_Sql & "FROM 通信履歴TBL "
        pms_Sql = pms_Sql & "WHERE 通信履歴TBL.通信日付 = " & pms_Sql1 & " AND "
        ' Doubling single quotes keeps an apostrophe in vgs_EndTime inside the SQL string literal.
        pms_Sql = pms_Sql & "通信履歴TBL.終了時間 = '" & Replace(vgs_EndTime, "'", "''") & "' AND "
        ' Optional codes that are not passed default to 0, so the filter then also matches rows
        ' whose サービス名 is 0.
        pms_Sql = pms_Sql & "(通信履歴TBL.サービス名 = " & vms_Servis1 & " OR 通信履歴TBL.サービス名 = " & vms_Servis2
        pms_Sql = pms_Sql & " OR 通信履歴TBL.サービス名 = " & vms_Servis3 & ") AND "
        pms_Sql = pms_Sql & "通信履歴TBL.通信結果 = '通信正常'"
        pms_Rs = vgo_DB.Execute(pms_Sql)


        Dim ObjRp As New AR_TU004
        Dim ObjRp1 As New AR_TU002
        Dim ObjRp2 As New AR_TU003

        Try
            ' Type 2 prints only AR_TU003 and ignores vgs_PrintDensou; the other types can print
            ' AR_TU002 and the AR_TU004 total sheet in the same call.
            If vgs_PrintType = cgs_PrintType2 Then
                'FB専門パック自動出力

                cdz_AcRp.pfss_PrintReport(ObjRp2, pms_Rs)

            Else

                If vgs_PrintType = cgs_PrintType1 Then
                    'FBデータのみ自動出力

                    cdz_AcRp.pfss_PrintReport(ObjRp1, pms_Rs)

                End If

                ' This second query adds the joined transfer-type and deposit-kind text, plus the
                ' aliases that AR_TU004 binds by name.
                If vgs_PrintDensou = 1 Then        'fb_料金計算のみのとき


                    '預金種目の取得（FB送信 口座情報 を取得　確認にもつかう

                    pms_Sql = ""
                    pms_Sql = pms_Sql & "SELECT Format([通信履歴TBL].[通信日付],'yyyy') & '年' & Format(Format([通信履歴TBL].[通信日付],'m'),'@@') & '月' & Format(Format([通信履歴TBL].[通信日付],'d'),'@@') & '日' AS 通信日, "
                    pms_Sql = pms_Sql & "通信履歴TBL.支店コード, 通信履歴TBL.支店名, 通信履歴TBL.会社コード, CS振込種類.振込種類, 通信履歴TBL.指定日, "
                    pms_Sql = pms_Sql & "Format([通信履歴TBL].[合計件数],'#,##0' & ' 件') as 総合計件数, "
                    pms_Sql = pms_Sql & "Format([通信履歴TBL].[合計金額],'#,##0' & ' 円') as 総合計金額, "
                    pms_Sql = pms_Sql & "CS預金種目.内容, Format(通信履歴TBL.口座番号,'0') as 口座番号, 通信履歴TBL.ID, "
                    pms_Sql = pms_Sql & "通信履歴TBL.センター識別, "
                    ' For service 257 the handling branch is blank; otherwise it is the branch
                    ' code, two spaces and the branch name, trimmed.
                    pms_Sql = pms_Sql & "Trim(IIF(通信履歴TBL.サービス名 = 257, '', 通信履歴TBL.支店コード & '  ' & 通信履歴TBL.支店名)) As 取扱店 "
                    ' The RIGHT and LEFT joins keep every history row even when no matching
                    ' transfer type or deposit kind exists, leaving those columns null.
                    pms_Sql = pms_Sql & "FROM (CS振込種類 RIGHT JOIN 通信履歴TBL ON CS振込種類.ID = 通信履歴TBL.サービス名) "
                    pms_Sql = pms_Sql & "LEFT JOIN CS預金種目 ON 通信履歴TBL.科目 = CS預金種目.コード "
                    pms_Sql = pms_Sql & "WHERE 通信履歴TBL.通信日付 = " & pms_Sql1 & " AND "
                    pms_Sql = pms_Sql & "通信履歴TBL.終了時間 = '" & Replace(vgs_EndTime, "'", "''") & "' AND "
                    pms_Sql = pms_Sql & "(通信履歴TBL.サービス名 = " & vms_Servis1 & " OR 通信履歴TBL.サービス名 = " & vms_Servis2
                    pms_Sql = pms_Sql & " OR 通信履歴TBL.サービス名 = " & vms_Servis3 & ") AND "
                    pms_Sql = pms_Sql & "通信履歴TBL.通信結果 = '通信正常' "
                    pms_Rs1 = vgo_DB.Execute(pms_Sql)

                    Try
                        'ここに振込データの種類を選択する処理いれる
                        If pms_Rs1.Fields("センター識別").Value = 1 Or pms_Rs1.Fields("センター識別").Value = 2 Or pms_Rs1.Fields("センター識別").Value = 6 Then
                            cdz_AcRp.pfss_PrintReport(ObjRp, pms_Rs1)
                        End If
                    Finally
                        ' Closed in Finally so the record set is released even if the check or the
                        ' report run throws.
                        pms_Rs1.Close()
                    End Try
                End If 'fb_料金計算の時
            End If
        Catch ex As Exception
            ' Errors are only logged and the caller is not told; pms_Rs is still closed below.
            TraceLog.ErrorLog(vgs_UserID, ex)
        End Try

        pms_Rs.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub


    '==============================================================================
    '   機能： pfss_Set_Print
    '   概要： 自動出力する帳票種別の判定
    '
    '   備考：
    '   引数： （I/ )   なし
    '　　戻値：           なし
    '==============================================================================
    Public Sub pfss_Set_Print()
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim pms_Rs2 As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim FileNum As Integer, ReadName As String
        Dim FBL_RP As String
        ' Starts from type 0, so automatic output stays off unless the file or the option table
        ' turns it on.
        vgs_PrintType = cgs_PrintType0

        On Error GoTo ErrRecovery0

        ' When the license file exists the option table is not read, so vgs_PrintDensou keeps its
        ' previous value.
        If File.Exists(vgs_LanPath & cgs_FBLicsRPFile) Then
            FileNum = FreeFile()
            FileOpen(FileNum, vgs_LanPath & cgs_FBLicsRPFile, OpenMode.Input)
            FBL_RP = LineInput(FileNum)
            If FBL_RP = cgs_FBLicsRPtext Then
                vgs_PrintType = cgs_PrintType2
            End If
            FileClose(FileNum)
        Else
            'fb_料金計算のみパック判定
            pms_Rs2 = vgo_DB.Execute("オプション機能設定情報TBL")

            ' The table name is passed as the command text. A "1" in this flag on the first record
            ' enables type 1, and the next column is copied as the total-sheet setting.
            If pms_Rs2.Fields("送信記録票自動出力設定有無").Value = "1" Then
                vgs_PrintType = cgs_PrintType1
            End If

            vgs_PrintDensou = pms_Rs2.Fields("データ伝送用の合計票自動出力有無").Value

            pms_Rs2.Close()
        End If

        On Error GoTo 0
        TraceLog.ErrorLog(vgs_UserID, VB.Err.Description)
        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Sub
' Reached on any runtime error in the checks above. The flags keep whatever was assigned before
' the failure, e.g. type 0 if the file cannot be read.
ErrRecovery0:
        TraceLog.ErrorLog(vgs_UserID, VB.Err.Description)
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '==============================================================================
    '   機能： pffs_GetPrintTitle
    '   概要： 印刷タイトルの取得
    '
    '   備考：
    '　　戻値：           タイトル
    '==============================================================================
    Public Function pffs_GetPrintTitle() As String
        TraceLog.DebugLog(vgs_UserID, "開始")

        ' Type 2 uses the 内容承認連絡票 title; types 0 and 1 use 送信記録票.
        If vgs_PrintType = cgs_PrintType2 Then
            pffs_GetPrintTitle = cgs_PrintTitle2
        Else
            pffs_GetPrintTitle = cgs_PrintTitle1
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

End Module
