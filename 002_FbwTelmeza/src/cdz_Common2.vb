Imports FTRLibrary.PCBank.FBWCommon.DB
'******************************************************************************
'   cdz_Common2 : 銀行センター（通信情報TBL）と当方センター確認コード（口座名義TBL）の一覧
'   センター一覧の項目データはセンター識別（1/2）
'******************************************************************************
Public Module cdz_Common2

    'センター一覧を作る（vrb_Settei：銀行センター確認コードが設定済みのセンターだけ）
    Private Sub pnss_SetCenterList(ByVal vro_Combo As ComboBox, ByVal vrb_Settei As Boolean)
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' Rows come back in センター識別 order, so the combo lists centers by number, and each item
        ' keeps its 識別 as item data alongside the display name.
        Dim lvs_Sql As String = "SELECT センター識別, 相手センター名, 銀行センター確認コード FROM 通信情報TBL ORDER BY センター識別"
        ' Clearing first means calling this again on the same combo rebuilds the list instead of
        ' appending duplicate centers.
        vro_Combo.Items.Clear()
        Using lo_Rd As System.Data.Common.DbDataReader = cdz_Common.pffs_ParamCommand(cdz_Common.vgo_DB, lvs_Sql).ExecuteReader()
            While lo_Rd.Read()
                ' When vrb_Settei is True, a center whose 銀行センター確認コード is NULL or only spaces is
                ' skipped; & "" turns DBNull into "" so Trim does not fail on NULL.
                If vrb_Settei AndAlso Trim(lo_Rd("銀行センター確認コード") & "") = "" Then Continue While
                Dim lvs_Name As String = Trim(lo_Rd("相手センター名") & "")
                ' A blank or NULL center name falls back to "センター" plus the number, e.g. 識別 2 with
                ' no name shows as "センター2".
                If lvs_Name = "" Then lvs_Name = "センター" & lo_Rd("センター識別")
                vro_Combo.Items.Add(New VB6.ListBoxItem(lvs_Name, CInt(lo_Rd("センター識別"))))
            End While
        End Using
        ' No center is preselected after filling, so the user has to choose one.
        vro_Combo.SelectedIndex = -1
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    'センター識別の情報（銀行センター確認コード・使用電話番号・相手センター名）
    Private Sub pnss_GetCenterInfo(ByVal vri_Center As Integer, ByRef vrs_GinCenter As String, ByRef vrs_Tel As String, ByRef vrs_Aite As String)
        ' The outputs are reset first, so a センター識別 with no row in 通信情報TBL returns three empty
        ' strings.
        vrs_GinCenter = "" : vrs_Tel = "" : vrs_Aite = ""
        Dim lvs_Sql As String = "SELECT 銀行センター確認コード, 使用電話番号, 相手センター名 FROM 通信情報TBL WHERE センター識別 = ?"
        Using lo_Rd As System.Data.Common.DbDataReader = cdz_Common.pffs_ParamCommand(cdz_Common.vgo_DB, lvs_Sql, vri_Center).ExecuteReader()
            ' Only the first matching row is read; these values are returned untrimmed, unlike the
            ' names in the list.
            If lo_Rd.Read() Then
                vrs_GinCenter = lo_Rd("銀行センター確認コード") & ""
                vrs_Tel = lo_Rd("使用電話番号") & ""
                vrs_Aite = lo_Rd("相手センター名") & ""
            End If
        End Using
    End Sub

    '合計報告の照会先センター一覧（全センター）
    Public Sub pfss_SetObvatroCenterList(ByVal vro_Combo As ComboBox)
        ' False lists every row of 通信情報TBL, including centers with no 銀行センター確認コード.
        pnss_SetCenterList(vro_Combo, False)
    End Sub

    '照会の振込センター一覧（銀行センター確認コードが設定済みのセンター）
    Public Sub pfss_SetObvatroCenterList2(ByVal vro_Combo As ComboBox)
        pnss_SetCenterList(vro_Combo, True)
    End Sub

    '個人地方税の合計報告のセンター一覧（銀行センター確認コードが設定済みのセンター）
    Public Sub pfss_SetSmbcCenterList(ByVal vro_Combo As ComboBox)
        pnss_SetCenterList(vro_Combo, True)
    End Sub

    ''' <summary>
    ''' This and pfss_GetSmbcCenterInfo run the same lookup, so both return identical values for the
    ''' same center.
    ''' </summary>
    Public Sub pfss_GetObvatroCenterInfo(ByVal vri_Center As Integer, ByRef vrs_GinCenter As String, ByRef vrs_Tel As String, ByRef vrs_Aite As String)
        pnss_GetCenterInfo(vri_Center, vrs_GinCenter, vrs_Tel, vrs_Aite)
    End Sub

    Public Sub pfss_GetSmbcCenterInfo(ByVal vri_Center As Integer, ByRef vrs_GinCenter As String, ByRef vrs_Tel As String, ByRef vrs_Aite As String)
        pnss_GetCenterInfo(vri_Center, vrs_GinCenter, vrs_Tel, vrs_Aite)
    End Sub

    '==============================================================================
    '   機能：銀行センター確認コードの口座の当方センター確認コード一覧（空白は除く）
    '==============================================================================
    Public Sub pfss_SetCompanyCodeList(ByVal vro_Combo As ComboBox, ByVal vrs_GinCenter As String)
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' DISTINCT with ORDER BY gives each 当方センター確認コード once, in sorted order, for the 銀行センター確認コード
        ' passed as the parameter.
        Dim lvs_Sql As String = "SELECT DISTINCT 当方センター確認コード FROM 口座名義TBL WHERE 銀行センター確認コード = ? ORDER BY 当方センター確認コード"
        vro_Combo.Items.Clear()
        Using lo_Rd As System.Data.Common.DbDataReader = cdz_Common.pffs_ParamCommand(cdz_Common.vgo_DB, lvs_Sql, vrs_GinCenter).ExecuteReader()
            While lo_Rd.Read()
                ' NULL and all-space codes are left out; other codes are added as plain strings
                ' without trimming.
                If Trim(lo_Rd("当方センター確認コード") & "") <> "" Then vro_Combo.Items.Add(lo_Rd("当方センター確認コード") & "")
            End While
        End Using
        vro_Combo.SelectedIndex = -1
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Module
