' Loads and saves the header and detail rows of one file (picked by vgs_FileNO) for this screen,
' and forwards menu commands to the toolbar handler. Load wires the control arrays and sets the
' jump buttons from permission flags while visibleEvent is False, so VisibleChanged only calls
' GridRequery once setup is done. GridRequery fills vmo_RS_Head and vmo_RS_Orign, binds the detail
' grid, sorts it, and then either locks the screen or enables editing, depending on vgs_jyotai_20.
' pnfs_Head_Update recomputes the header totals from the detail rows and writes them back inside
' the caller's transaction. Each menu item calls ocsc_ToolButton_Click with the index of its
' matching toolbar button.
Imports System.Math
Imports PCBank.FBWCommon
Imports DB = FTRLibrary.PCBank.FBWCommon.DB
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class FM_SIM03
	Inherits PCBank.FBWCommon.BaseForm

	''' <summary>
	''' Rebuilds the header totals from the detail table and saves them. The header row is read into
	''' vmo_RS_Head, which replaces the joined recordset GridRequery stored there, so afterwards
	''' vmo_RS_Head has no CS lookup columns. Two aggregate queries fill the amount and count
	''' fields, 作成日 is stamped and Update is called, then pfss_Goukei_Set refreshes the totals
	''' display from the updated row.
	''' </summary>
	Private Sub pnfs_Head_Update()
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim RS_Temp As New DB.Recordset
        Dim CMD As New DB.Command
        Dim vls_SQL As String

        'Commandオブジェクトを生成
        vls_SQL = "SELECT DISTINCTROW "
        vls_SQL = vls_SQL & "個税ＨＴTBL.ファイル識別番号, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.種別名, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.ファイル内容, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.作成者, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.作成日, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.銀行センター確認コード, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.処理状態, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.データ区分１, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.種別コード, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.ＣＤ区分, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.委託者コード, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.取引支店コード, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.納期限, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.納付月分, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.委託者名漢字, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.委託者名カナ, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.住所漢字, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.住所カナ, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.データ区分８, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.給与合計件数, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.給与合計金額, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.退職合計件数, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.退職合計金額, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.合計件数, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.データ送信件数, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.データ合計件数, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.合計金額, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.銀行コード, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.銀行名漢字, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.銀行名カナ, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.支店コード, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.支店名漢字, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.支店名カナ, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.預金種目, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.口座番号, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.ソート順, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.当方センター確認コード "
        vls_SQL = vls_SQL & "FROM 個税ＨＴTBL "
        ' vgs_FileNO is pasted into the SQL text without quotes, so it must hold a numeric value;
        ' the same holds for every query in this file.
        vls_SQL = vls_SQL & "WHERE (((個税ＨＴTBL.ファイル識別番号)=" & vgs_FileNO & "));"

        ' This Execute runs outside the Try, so a failure here goes to the caller without the
        ' rollback below.
        vmo_RS_Head = vgo_DB.Execute(vls_SQL)

        Try
            'ヘッダｲﾝｻｰﾄ
            vls_SQL = "SELECT DISTINCTROW "
            ' The first aggregate covers every detail row of the file. Example: rows with 合計金額
            ' 1000, 0 and 500 give 合計金額1 = 1500 and 件数 = 3.
            vls_SQL = vls_SQL & "Count(*) AS 件数, "
            vls_SQL = vls_SQL & "Sum([給与件数]) AS 給与件数1, "
            vls_SQL = vls_SQL & "Sum([給与金額]) AS 給与金額1, "
            vls_SQL = vls_SQL & "Sum([退職者件数]) AS 退職者件数1, "
            vls_SQL = vls_SQL & "Sum([退職者金額]) AS 退職者金額1, "
            vls_SQL = vls_SQL & "Sum([合計件数]) AS 合計件数1, "
            vls_SQL = vls_SQL & "Sum([合計金額]) AS 合計金額1, "
            vls_SQL = vls_SQL & "Sum([人員]) AS 人員1, "
            vls_SQL = vls_SQL & "Sum([支払金額]) AS 支払金額1, "
            vls_SQL = vls_SQL & "Sum([市町村民税]) AS 市町村民税1, "
            vls_SQL = vls_SQL & "Sum([都道府県民税]) AS 都道府県民税1 "
            vls_SQL = vls_SQL & "From 個税ＤTBL "
            vls_SQL = vls_SQL & "WHERE (((個税ＤTBL.ファイル識別番号)=" & vgs_FileNO & "));"

            RS_Temp = vgo_DB.Execute(vls_SQL)

            '給与金額1
            If IsDBNull(RS_Temp.Fields("給与金額1").Value) = True Then
                vmo_RS_Head.Fields("給与合計金額").Value = 0
            Else
                vmo_RS_Head.Fields("給与合計金額").Value = RS_Temp.Fields("給与金額1").Value
            End If

            '退職者金額1
            If IsDBNull(RS_Temp.Fields("退職者金額1").Value) = True Then
                vmo_RS_Head.Fields("退職合計金額").Value = 0
            Else
                vmo_RS_Head.Fields("退職合計金額").Value = RS_Temp.Fields("退職者金額1").Value
            End If

            '合計金額1
            If IsDBNull(RS_Temp.Fields("合計金額1").Value) = True Then
                vmo_RS_Head.Fields("合計金額").Value = 0
            Else
                vmo_RS_Head.Fields("合計金額").Value = RS_Temp.Fields("合計金額1").Value
            End If

            '件数()
            If IsDBNull(RS_Temp.Fields("件数").Value) = True Then
                vmo_RS_Head.Fields("データ合計件数").Value = 0
            Else
                vmo_RS_Head.Fields("データ合計件数").Value = RS_Temp.Fields("件数").Value
            End If

            RS_Temp.Close()

            'データ送信件数取得
            vls_SQL = "SELECT DISTINCTROW "
            ' The second aggregate only feeds the count fields, and it skips rows whose 合計金額 is 0.
            ' With the rows 1000, 0 and 500 above, データ送信件数 becomes 2 while データ合計件数 stays 3.
            vls_SQL = vls_SQL & "Count(*) AS 件数, "
            vls_SQL = vls_SQL & "Sum([給与件数]) AS 給与件数1, "
            vls_SQL = vls_SQL & "Sum([退職者件数]) AS 退職者件数1, "
            vls_SQL = vls_SQL & "Sum([合計件数]) AS 合計件数1, "
            vls_SQL = vls_SQL & "Sum([人員]) AS 人員1 "
            vls_SQL = vls_SQL & "From 個税ＤTBL "
            vls_SQL = vls_SQL & "WHERE (((個税ＤTBL.ファイル識別番号)=" & vgs_FileNO & ") AND ((個税ＤTBL.合計金額)<>0));"

            RS_Temp = vgo_DB.Execute(vls_SQL)

            'データ送信件数
            If IsDBNull(RS_Temp.Fields("件数").Value) = True Then
                vmo_RS_Head.Fields("データ送信件数").Value = 0
            Else
                vmo_RS_Head.Fields("データ送信件数").Value = RS_Temp.Fields("件数").Value
            End If

            '給与件数1
            If IsDBNull(RS_Temp.Fields("給与件数1").Value) = True Then
                vmo_RS_Head.Fields("給与合計件数").Value = 0
            Else
                vmo_RS_Head.Fields("給与合計件数").Value = RS_Temp.Fields("給与件数1").Value
            End If

            '退職者件数1
            If IsDBNull(RS_Temp.Fields("退職者件数1").Value) = True Then
                vmo_RS_Head.Fields("退職合計件数").Value = 0
            Else
                vmo_RS_Head.Fields("退職合計件数").Value = RS_Temp.Fields("退職者件数1").Value
            End If

            '合計件数1
            If IsDBNull(RS_Temp.Fields("合計件数1").Value) = True Then
                vmo_RS_Head.Fields("合計件数").Value = 0
            Else
                vmo_RS_Head.Fields("合計件数").Value = RS_Temp.Fields("合計件数1").Value
            End If


            ' 作成日 is overwritten with the current time on every recompute, not only when the row
            ' is created.
            vmo_RS_Head.Fields("作成日").Value = Now
            ' Writes all the totals set above back to the header row in one Update, before the
            ' display is refreshed from it.
            vmo_RS_Head.Update()

            RS_Temp.Close()

            '合計金額の出力
            Call pfss_Goukei_Set(vmo_RS_Head, 1)

            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub

        Catch x As Exception
            TraceLog.ErrorLog(vgs_UserID, x)
            MsgBox(ErrorToString())
            vgs_err_syori = False
            ' RS_Temp may already be closed or may never have been opened by Execute, so errors
            ' from Close are swallowed to make sure the rollback still runs.
            Try
                RS_Temp.Close()
            Catch
            End Try
            vgo_DB.RollbackTrans()
        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

	
    ''' <summary>
    ''' VisibleChanged fires on both show and hide. Only a show that happens after Load has set
    ''' visibleEvent reloads the data; the Visible = True inside Load runs while visibleEvent is
    ''' still False, so it is ignored here.
    ''' </summary>
    Private Sub FM_SIM03_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        TraceLog.InfoLog(vgs_UserID, "開始")

        If Me.Visible = False OrElse visibleEvent = False Then
            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If
        GridRequery()
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    '-------------------------------------------------------------------------------
    '   機能:画面表示時の再表示処理
    '   機能説明:画面Loadイベントて実行時の再表示処理を行う
    '
    '   備考:
    '-------------------------------------------------------------------------------
    Private Sub GridRequery()
        TraceLog.DebugLog(vgs_UserID, "開始")
        ' Focus is moved only when this form is the active one, so a reload does not steal focus
        ' from another window.
        If Not Form.ActiveForm Is Nothing Then
            If Form.ActiveForm.Name = "FM_SIM03" Then
                otxt_SityoCd.Focus()
            End If
        End If


        '納付済の場合
        If vgs_jyotai_21 = 1 Then
            vgs_jyotai_21 = 2
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' The opening screen is shown at most once per load, and only when neither flag is set.
        ' DoEvents lets it paint before the queries block the UI thread; it is hidden again after
        ' the detail grid is bound.
        If ShowOpeningScreen_flg = False Then
            If ShowOpeningScreen_openflg = False Then

                'ｵｰﾌﾟﾆﾝｸﾞ画面を表示する

                Call start_form.ShowOpeningScreen()
                ShowOpeningScreen_openflg = True

                Call System.Windows.Forms.Application.DoEvents()

            End If
        End If

        ''''データ取得処理結果(インターフェイス検討群)に記載なし

        Dim vls_SQL As String
        'Commandオブジェクトを生成
        vls_SQL = "SELECT DISTINCTROW "
        ' The header query joins the three CS lookup tables to get descriptive text for status,
        ' type and deposit type. Because these are INNER JOINs, a header whose code has no lookup
        ' row returns no record.
        vls_SQL = vls_SQL & "個税ＨＴTBL.ファイル識別番号, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.種別名, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.ファイル内容, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.作成者, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.作成日, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.銀行センター確認コード, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.処理状態, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.データ区分１, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.種別コード, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.ＣＤ区分, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.委託者コード, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.取引支店コード, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.納期限, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.納付月分, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.委託者名漢字, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.委託者名カナ, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.住所漢字, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.住所カナ, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.データ区分８, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.給与合計件数, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.給与合計金額, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.退職合計件数, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.退職合計金額, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.合計件数, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.データ送信件数, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.データ合計件数, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.合計金額, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.銀行コード, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.銀行名漢字, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.銀行名カナ, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.支店コード, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.支店名漢字, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.支店名カナ, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.預金種目, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.口座番号, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.ソート順, "
        vls_SQL = vls_SQL & "CS処理状態.内容, "
        vls_SQL = vls_SQL & "CS種別.内容, "
        vls_SQL = vls_SQL & "CS預金種目.内容, "
        vls_SQL = vls_SQL & "個税ＨＴTBL.当方センター確認コード "
        vls_SQL = vls_SQL & "FROM ((個税ＨＴTBL INNER JOIN CS処理状態 "
        vls_SQL = vls_SQL & "ON 個税ＨＴTBL.処理状態 = CS処理状態.コード) "
        vls_SQL = vls_SQL & "INNER JOIN CS種別 ON "
        vls_SQL = vls_SQL & "個税ＨＴTBL.種別コード = CS種別.コード) "
        vls_SQL = vls_SQL & "INNER JOIN CS預金種目 ON "
        vls_SQL = vls_SQL & "個税ＨＴTBL.預金種目 = CS預金種目.コード "
        vls_SQL = vls_SQL & "WHERE (((個税ＨＴTBL.ファイル識別番号)=" & vgs_FileNO & "));"

        vmo_RS_Head = vgo_DB.Execute(vls_SQL)

        ' Appending "" turns a Null field into an empty string.
        olbl_filenaiyou.Text = vmo_RS_Head.Fields("ファイル内容").Value & ""
        ' 納期限 is cut into three two-character pieces at positions 1, 3 and 5. Each piece goes
        ' through Val and is right-aligned to two places by "@@". Example: "050331" gives 5, 3 and
        ' 31, shown as " 5/ 3/31".
        olbl_nofuymd.Text = VB6.Format(Val(Mid(vmo_RS_Head.Fields("納期限").Value, 1, 2)), "@@") & "/" & VB6.Format(Val(Mid(vmo_RS_Head.Fields("納期限").Value, 3, 2)), "@@") & "/" & VB6.Format(Val(Mid(vmo_RS_Head.Fields("納期限").Value, 5, 2)), "@@")
        ' Val drops leading zeros, so "0012345" is shown as 12345.
        olbl_Kouza_no.Text = Val(vmo_RS_Head.Fields("口座番号").Value)
        ' "#,##0" adds thousands separators, for example 1234 becomes "1,234".
        olbl_Kensu.Text = VB6.Format(vmo_RS_Head.Fields("データ合計件数").Value, "#,##0")

        '合計金額の出力
        Call pfss_Goukei_Set(vmo_RS_Head, 1)

        'ズーム初期化サブルーチンコール
        Call pnfs_Idou_Set()

        'sql作成
        vls_SQL = "SELECT DISTINCTROW "
        ' The detail query takes 市町村名 from the kanji name and falls back to the kana name when the
        ' kanji name is Null. The INNER JOIN with CS異動 leaves out any row whose 異動 code has no
        ' lookup entry.
        vls_SQL = vls_SQL & "個税ＤTBL.ファイル識別番号, "
        vls_SQL = vls_SQL & "個税ＤTBL.ID, "
        vls_SQL = vls_SQL & "IIf([市町村名漢字] Is Null,"
        vls_SQL = vls_SQL & "[市町村名カナ],"
        vls_SQL = vls_SQL & "[市町村名漢字]"
        vls_SQL = vls_SQL & ") AS 市町村名, "
        vls_SQL = vls_SQL & "個税ＤTBL.データ区分２, "
        vls_SQL = vls_SQL & "個税ＤTBL.市町村コード, "
        vls_SQL = vls_SQL & "個税ＤTBL.市町村名漢字, "
        vls_SQL = vls_SQL & "個税ＤTBL.市町村名カナ, "
        vls_SQL = vls_SQL & "個税ＤTBL.指定番号, "
        vls_SQL = vls_SQL & "個税ＤTBL.給与所得者異動コード, "
        vls_SQL = vls_SQL & "個税ＤTBL.給与件数, "
        vls_SQL = vls_SQL & "個税ＤTBL.給与金額, "
        vls_SQL = vls_SQL & "個税ＤTBL.退職者件数, "
        vls_SQL = vls_SQL & "個税ＤTBL.退職者金額, "
        vls_SQL = vls_SQL & "個税ＤTBL.合計件数, "
        vls_SQL = vls_SQL & "個税ＤTBL.合計金額, "
        vls_SQL = vls_SQL & "個税ＤTBL.人員, "
        vls_SQL = vls_SQL & "個税ＤTBL.支払金額, "
        vls_SQL = vls_SQL & "個税ＤTBL.市町村民税, "
        vls_SQL = vls_SQL & "個税ＤTBL.都道府県民税, "
        vls_SQL = vls_SQL & "個税ＤTBL.明細作成日 , "
        vls_SQL = vls_SQL & "個税ＤTBL.通番, "
        vls_SQL = vls_SQL & "CS異動.内容 "
        vls_SQL = vls_SQL & "FROM 個税ＤTBL "
        vls_SQL = vls_SQL & "INNER JOIN CS異動 "
        vls_SQL = vls_SQL & "ON 個税ＤTBL.給与所得者異動コード = CS異動.コード "
        vls_SQL = vls_SQL & "WHERE (((個税ＤTBL.ファイル識別番号)=" & vgs_FileNO & "));"


        vmo_RS_Orign = vgo_DB.Execute(vls_SQL)
        ' Moves the cursor to the row whose ID equals vgs_Id, searching forward from the first
        ' row. vgs_Id is also inserted unquoted, so it must be numeric.
        vmo_RS_Orign.Find("[ID] = " & vgs_Id, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)
        ' The grid is bound to the recordset's DataSource, so the grid and vmo_RS_Orign share the
        ' same rows and position.
        odat_Meisai.DataSource = vmo_RS_Orign.DataSource

        '画面遷移時データソート検索用変数に格納
        vgs_sort_flg = CInt(vmo_RS_Head.Fields("ソート順").Value)

        vgs_sikibetu = True
        'データグリッドデフォルトソート
        Call pnss_Sort(True)


        ' The opening screen is hidden only after all data is loaded; DoEvents first clears
        ' pending paint messages.
        If ShowOpeningScreen_openflg = True Then
            Call System.Windows.Forms.Application.DoEvents()

            start_form.Hide()
            ShowOpeningScreen_openflg = False

        End If

        ' A value of 1 puts the screen in read-only mode. It clears the input area, disables the
        ' amount and count fields, hides toolbar buttons 2 to 9 and disables the menu items that
        ' forward to exactly those indexes. It then returns before pnfs_Gamen_Set runs.
        If vgs_jyotai_20 = 1 Then '納付済の場合
            Call pnfs_SIM2_Gamen_Clear() '画面クリア
            otxt_Ken(1).Enabled = False '件数
            otxt_Zei(1).Enabled = False
            otxt_Zei(2).Enabled = False
            otxt_Zei(3).Enabled = False
            ocsc_toolButton(2).Visible = False
            ocsc_toolButton(3).Visible = False
            ocsc_toolButton(4).Visible = False
            ocsc_toolButton(5).Visible = False
            ocsc_toolButton(6).Visible = False
            ocsc_toolButton(7).Visible = False
            ocsc_toolButton(8).Visible = False
            ocsc_toolButton(9).Visible = False
            m_Open.Enabled = False
            m_Del.Enabled = False
            m_Clear.Enabled = False
            m_Head.Enabled = False
            m_Prev.Enabled = False
            m_Next.Enabled = False
            m_Last.Enabled = False
            m_Search.Enabled = False
            vgs_Kousin_flg = True
            otxt_SityoCd.Focus()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' The editable path turns the same buttons and menu items back on, so a previous read-only
        ' pass does not leave them hidden or disabled.
        ocsc_toolButton(2).Visible = True
        ocsc_toolButton(3).Visible = True
        ocsc_toolButton(4).Visible = True
        ocsc_toolButton(5).Visible = True
        ocsc_toolButton(6).Visible = True
        ocsc_toolButton(7).Visible = True
        ocsc_toolButton(8).Visible = True
        ocsc_toolButton(9).Visible = True
        m_Open.Enabled = True
        m_Del.Enabled = True
        m_Clear.Enabled = True
        m_Head.Enabled = True
        m_Prev.Enabled = True
        m_Next.Enabled = True
        m_Last.Enabled = True
        m_Search.Enabled = True
        pnfs_Gamen_Set()
        vgs_Kousin_flg = True
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Sets up the form while it is hidden and VisibleChanged is muted, then shows it.
    ''' </summary>
    Private Sub FM_SIM03_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TraceLog.InfoLog(vgs_UserID, "開始")

        ' Both assignments come first so that nothing in setup triggers GridRequery before the
        ' control arrays are filled.
        visibleEvent = False
        Me.Visible = False

        ' The control arrays are filled from the individual designer controls. Slot 11 of
        ' ocsc_toolButton is left as Nothing, and no menu item forwards index 11.
        ocmd_GamenStatus(0) = ocmd_GamenStatus_0
        ocmd_GamenStatus(1) = ocmd_GamenStatus_1
        ocmd_GamenStatus(2) = ocmd_GamenStatus_2
        ocmd_GamenStatus(3) = ocmd_GamenStatus_3
        ocmd_GamenStatus(4) = ocmd_GamenStatus_4
        ocmd_GamenStatus(5) = ocmd_GamenStatus_5
        ocsc_toolButton(0) = ocsc_toolButton_0
        ocsc_toolButton(1) = ocsc_toolButton_1
        ocsc_toolButton(2) = ocsc_toolButton_2
        ocsc_toolButton(3) = ocsc_toolButton_3
        ocsc_toolButton(4) = ocsc_toolButton_4
        ocsc_toolButton(5) = ocsc_toolButton_5
        ocsc_toolButton(6) = ocsc_toolButton_6
        ocsc_toolButton(7) = ocsc_toolButton_7
        ocsc_toolButton(8) = ocsc_toolButton_8
        ocsc_toolButton(9) = ocsc_toolButton_9
        ocsc_toolButton(10) = ocsc_toolButton_10
        ocsc_toolButton(11) = Nothing
        ocsc_toolButton(12) = ocsc_toolButton_12
        otxt_Zei(0) = otxt_Zei_0
        otxt_Zei(1) = otxt_Zei_1
        otxt_Zei(2) = otxt_Zei_2
        otxt_Zei(3) = otxt_Zei_3
        Call MyBase.pfss_Magic(Me)

        '確認
        If vgs_Sec_Kakunin = "1" Then
            'ジャンプ先ボタンをビジブル解除する
            Me.ocmd_GamenStatus(2).Enabled = True
        Else
            Me.ocmd_GamenStatus(2).Enabled = False
        End If
        '送信
        If vgs_Sec_Soushin = "1" Then
            'ジャンプ先ボタンをビジブル解除する
            Me.ocmd_GamenStatus(3).Enabled = True
        Else
            Me.ocmd_GamenStatus(3).Enabled = False
        End If
        '照会
        If vgs_Sec_Syoukai = "1" Then
            'ジャンプ先ボタンをビジブル解除する
            Me.ocmd_GamenStatus(4).Enabled = True
        Else
            Me.ocmd_GamenStatus(4).Enabled = False
        End If
        '報告
        If vgs_Sec_Houkoku = "1" Then
            'ジャンプ先ボタンをビジブル解除する
            Me.ocmd_GamenStatus(5).Enabled = True
        Else
            Me.ocmd_GamenStatus(5).Enabled = False
        End If


        Me.Visible = True
        ' Set last, after Visible = True, so only later visibility changes run GridRequery.
        visibleEvent = True   'VisibleChangedイベント起動許可

        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Handles closing the form. When the user closes it and vms_UnloadFlg is False, pfss_UnloadMSG
    ''' is shown and the close is cancelled. pfss_UnloadForm still runs for every user close, even a
    ''' cancelled one. Other close reasons keep the Cancel value they arrived with.
    ''' </summary>
    Private Sub FM_SIM03_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing And vms_UnloadFlg = False Then
            Call pfss_UnloadMSG()
            Cancel = True
        End If

        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
            Call pfss_UnloadForm()
        End If


        ' The local Cancel must be copied back, because setting the local variable alone does not
        ' affect the event.
        eventArgs.Cancel = Cancel
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Menu items reuse the toolbar logic by index: Save 0, Open 2, Del 3, Clear 4, Head 5, Prev 6,
    ''' Next 7, Last 8, Search 9, Exit 10, Sum 12.
    ''' </summary>
    Public Sub m_Clear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Clear.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(4)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Del_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Del.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(3)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Exit maps to index 10. Its menu item is never disabled in read-only mode, so the screen can
    ''' always be left.
    ''' </summary>
    Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(10)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Head_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Head.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(5)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Last_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Last.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(8)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Next_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Next.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(7)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_open_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Open.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(2)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Prev_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Prev.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(6)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Save maps to index 0. Like Exit and Sum, it is not one of the items that read-only mode
    ''' disables.
    ''' </summary>
    Public Sub m_Save_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Save.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(0)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Search_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Search.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(9)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Sum maps to index 12 and skips 11, the slot Load leaves as Nothing.
    ''' </summary>
    Public Sub m_Sum_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Sum.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(12)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

End Class
