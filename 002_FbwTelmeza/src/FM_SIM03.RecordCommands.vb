' Handles the record commands of an individual-tax detail screen: search, next, previous,
' zero-clear, delete, add, cancel and update. Each command works over the detail recordset
' vmo_RS_Orign and the header recordset vmo_RS_Head. Shared flags in cdz_SIM tie the steps
' together. vgs_Kousin_flg decides whether pnfs_Kousin_Chek must prompt before the screen is left,
' vgs_Id holds the ID of the current row, and vgs_err_syori carries the success of
' pnfs_File_Update and pnfs_Head_Update, so it is checked after each of them. Most commands end by
' refreshing the grid, with ShowOpeningScreen_flg set to True only for the duration of
' GridRequery.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon

Partial Friend Class FM_SIM03
    Inherits PCBank.FBWCommon.BaseForm

#Region "Windows フォーム デザイナで生成されたコード "

#End Region

#Region "メンバー変数"

#End Region

    ''' <summary>
    ''' 個人税  検索のイベント
    ''' </summary>
    Private Sub pnss_SIM21_srch()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' When the flag is False, pnfs_Kousin_Chek asks whether to save first, and a False result
        ' cancels the search.
        If cdz_SIM.vgs_Kousin_flg = False Then
            If pnfs_Kousin_Chek() = False Then
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        ' Both flags are set to 1 before FMZ_0006 opens modally, and the grid is refreshed only
        ' after the dialog closes.
        cdz_SIM.vgs_jyotai_21 = 1
        cdz_SIM.vgs_kensak = 1

        FMZ_0006.ShowDialog()
        ShowOpeningScreen_flg = True
        Call GridRequery()
        ShowOpeningScreen_flg = False

        otxt_SityoCd.Focus()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' 個人税  次のイベント
    ''' </summary>
    Private Sub pnss_SIM21_tugi()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        If cdz_SIM.vgs_Kousin_flg = False Then
            If pnfs_Kousin_Chek() = False Then
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        ' Moving past the last row gives EOF, so the cursor is stepped back onto the last row
        ' before a message is shown, and the screen keeps its current record.
        vmo_RS_Orign.MoveNext()

        If vmo_RS_Orign.EOF = True Then
            vmo_RS_Orign.MovePrevious()
            Call MessageService.DispMsg(7131, "")
        Else
            Call pnfs_Gamen_Set()
            cdz_SIM.vgs_Kousin_flg = True
        End If

        '業務名ｺｰﾄﾞTEXTﾎﾞｯｸｽにﾌｫｰｶｽを設定する
        otxt_SityoCd.Focus()

        ''"IDフィールドの内容をデータを識別するグローバル変数（vgs_Id）に設定する"
        cdz_SIM.vgs_Id = vmo_RS_Orign.Fields("ID").Value
        ' vgs_Id is read after the EOF recovery, so it always names a real row: either the new one
        ' or the last one.
        ShowOpeningScreen_flg = True
        Call GridRequery()
        ShowOpeningScreen_flg = False
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' 個人税  前のイベント
    ''' </summary>
    Private Sub pnss_SIM21_mae()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        If cdz_SIM.vgs_Kousin_flg = False Then
            If pnfs_Kousin_Chek() = False Then
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        ' MovePrevious from the first row leaves RecordPostion at -1, so MoveNext restores the
        ' first row and message 7130 is shown instead of loading a record.
        vmo_RS_Orign.MovePrevious()

        If vmo_RS_Orign.RecordPostion = -1 Then
            vmo_RS_Orign.MoveNext()
            Call MessageService.DispMsg(7130, "")
        Else
            Call pnfs_Gamen_Set()
            cdz_SIM.vgs_Kousin_flg = True
        End If

        '業務名ｺｰﾄﾞTEXTﾎﾞｯｸｽにﾌｫｰｶｽを設定する
        otxt_SityoCd.Focus()

        ''"IDフィールドの内容をデータを識別するグローバル変数（vgs_Id）に設定する"
        cdz_SIM.vgs_Id = vmo_RS_Orign.Fields("ID").Value
        ShowOpeningScreen_flg = True
        Call GridRequery()
        ShowOpeningScreen_flg = False
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' ０処理  イベント
    ''' </summary>
    Private Sub pnss_SIM21_zero()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim ln_Ans As Integer
        ' Answer 7 (No) leaves the screen untouched, and any other answer clears the fields
        ' through ossc_Gamen_zero_Clear.
        ln_Ans = MessageService.DispMsg(4031, "")
        If ln_Ans = 7 Then
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        Else
            Call ossc_Gamen_zero_Clear()
            otxt_Ken(0).Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        End If
    End Sub

    ''' <summary>
    ''' 個人税  削除のイベント
    ''' </summary>
    Private Sub pnss_SIM21_delete()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim ln_Ans As Integer
        Dim msSQL As String

        ' The transaction is opened before the confirmation, so the No branch still commits to
        ' close it before returning.
        cdz_Common.vgo_DB.BeginTrans()
        cdz_SIM.vgs_err_syori = True '2010.02.16 

        ln_Ans = MessageService.DispMsg(4015, "") '削除処理
        If ln_Ans = 6 Then
            '"シベツIDを条件に個税Ｄテーブルのデータを削除する"
            msSQL = ""
            ' The delete targets one row by file number and ID, and both values are concatenated
            ' directly into the SQL text.
            msSQL = msSQL & "delete from 個税ＤTBL "
            msSQL = msSQL & " WHERE ファイル識別番号 = " & cdz_SIM.vgs_FileNO
            msSQL = msSQL & " AND ID = " & cdz_SIM.vgs_Id
            cdz_Common.vgo_DB.ExecuteNonQuery(msSQL, True)

            cdz_Common.vgo_DB.CommitTrans()
        Else
            cdz_Common.vgo_DB.CommitTrans()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' The header is updated in its own transaction only while vgs_err_syori is still True; if
        ' pnfs_Head_Update clears it, the method returns before any cursor or screen change.
        If cdz_SIM.vgs_err_syori = True Then  '2010.02.16 追加 開始
            '"個税Ｈのレコードをロック処理をする"
            cdz_Common.vgo_DB.BeginTrans()
            '”2.5.2	個税ヘッダテーブル処理”を呼出す
            Call pnfs_Head_Update()

            If cdz_SIM.vgs_err_syori = True Then
                cdz_Common.vgo_DB.CommitTrans()
                '合計件数TEXTボックスの表示処理
                olbl_Kensu.Text = VB6.Format(vmo_RS_Head.Fields("データ合計件数").Value, "#,##0")
            Else
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        Else
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If '2010.02.16 追加 終了

        ' The deleted row is still in the recordset until Requery, so the cursor moves off it. For
        ' rows A, B, C with C deleted, MoveNext hits EOF, and two MovePrevious calls land on B.
        vmo_RS_Orign.MoveNext()

        If vmo_RS_Orign.EOF = True Then
            vmo_RS_Orign.MovePrevious()
            vmo_RS_Orign.MovePrevious()
        End If

        cdz_SIM.vgs_Kousin_flg = True

        ''"IDフィールドの内容をデータを識別するグローバル変数（vgs_Id）に設定する"
        If vmo_RS_Orign.RecordPostion <> -1 Then
            cdz_SIM.vgs_Id = vmo_RS_Orign.Fields("ID").Value
        End If

        vmo_RS_Orign.Requery()

        ' When no rows remain, the screen switches to add mode: the movement-code combo is rebuilt
        ' and the inputs are cleared.
        If vmo_RS_Orign.RecordCount = 0 Then
            cdz_SIM.vgs_jyotai_20 = 1
            Call pnfs_Idou_Set()
            Call pnfs_SIM2_Gamen_Clear()
            otxt_SityoCd.Focus()
            cdz_SIM.vgs_Kousin_flg = True
            cdz_SIM.vgs_Id = 0
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Else
            ShowOpeningScreen_flg = True
            Call GridRequery()
            ShowOpeningScreen_flg = False

            otxt_SityoCd.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' 個人税  追加のイベント
    ''' </summary>
    Private Sub pnss_SIM21_add()
        'ブロック名：pnss_SIM21_add　追加[F4][Sf4]処理

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        If cdz_SIM.vgs_Kousin_flg = False Then
            If pnfs_Kousin_Chek() = False Then
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        End If


        ' Add mode is marked by vgs_jyotai_20 = 1, and pnfs_Idou_Set reloads the combo items
        ' before pnfs_SIM2_Gamen_Clear selects index 0.
        cdz_SIM.vgs_jyotai_20 = 1

        Call pnfs_Idou_Set()
        Call pnfs_SIM2_Gamen_Clear()

        otxt_SityoCd.Focus()
        cdz_SIM.vgs_Kousin_flg = True
        ShowOpeningScreen_flg = True
        Call GridRequery()
        ShowOpeningScreen_flg = False

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' 個人税  取消のイベント
    ''' </summary>
    Private Sub pnss_SIM21_cansel()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Unsaved changes are offered for saving before leaving; a False result keeps this screen
        ' open.
        If cdz_SIM.vgs_Kousin_flg = False Then
            If pnfs_Kousin_Chek() = False Then
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        End If
        '取消処理

        'レコードセット 解放
        vmo_RS_Head.Close()
        ''"呼び出し元画面(一覧画面)を表示する"
        Me.Hide()
        ' The list screen FM_SIM02 is re-enabled and shown after this form hides and the header
        ' recordset is closed.
        FM_SIM02.Enabled = True
        FM_SIM02.Show()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' 個人税  更新のイベント
    ''' </summary>
    Private Sub pnss_SIM21_update()
        'ブロック名：pnfs_SIM21_update　個人　更新　サブ

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '入力項目のロストフォーカス処理を行う
        Dim ln_Ctl_Index As Integer
        ' The Leave handlers of both count boxes and the LostFocus handlers of all four amount
        ' boxes run first, so values not yet committed by a focus change are processed before
        ' validation.
        For ln_Ctl_Index = 0 To 1
            otxt_Ken_Leave( _
                            otxt_Ken(ln_Ctl_Index), _
                            New System.EventArgs() _
                            )
        Next

        Dim ln_zei_index As Integer
        For ln_zei_index = 0 To 3
            otxt_Zei_LostFocus(ln_zei_index)
        Next

        ' vms_Err is reset here because pnfs_Date_Check only signals an error by setting it to 1;
        ' a stale 1 would block every later update.
        vms_Err = 0
        '2010.03.01 追加 開始

        Call pnfs_Date_Check()

        If vms_Err = 1 Then
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        '2010.03.01 追加 終了

        '更新処理

        '"- 個税ＤテーブルのID=vgs_Idの条件でデータを更新する"
        '"- ステータスの内容により使用するテーブル、強制詰めフラグの値を設定する"
        '"- 市区町村コードから退職者金額まで変更されていれば、強制詰めフラグを１で設定する"
        '"- 変更されていなければ、強制詰めフラグを０で設定する"

        cdz_SIM.vgs_err_syori = True '2010.02.16 追加 開始/終了

        ' The flag is set True just before the file update so that only a failure in
        ' pnfs_File_Update or pnfs_Head_Update can stop the commit and the count refresh.
        Call pnfs_File_Update()

        If cdz_SIM.vgs_err_syori = True Then '2010.02.16 追加 開始
            '"2.5.2	個税ヘッダテーブル処理"を呼び出し
            Call pnfs_Head_Update()

            If cdz_SIM.vgs_err_syori = True Then
                '2010.03.16 追加 開始
                cdz_Common.vgo_DB.CommitTrans()
                '"合計件数TEXTボックスへの値設定"
                olbl_Kensu.Text = VB6.Format(vmo_RS_Head.Fields("データ合計件数").Value, "#,##0")
            Else
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
            '2010.03.16 追加 終了
        Else
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If '2010.02.16 追加 終了

        cdz_SIM.vgs_Kousin_flg = True

        ' The header's sort order is copied to FM_SIM02 and to vgs_sort_flg, but pnss_Sort is
        ' passed False, so the recordset is only repositioned on vgs_Id and not re-sorted.
        FM_SIM02.sortForm.SortIndex = vmo_RS_Head.Fields("ソート順").Value
        cdz_SIM.vgs_sort_flg = vmo_RS_Head.Fields("ソート順").Value()
        cdz_SIM.vgs_sikibetu = True
        Dim vms_sort_flg As Boolean
        vms_sort_flg = False
        pnss_Sort(vms_sort_flg)

        otxt_SityoCd.Focus()

        ShowOpeningScreen_flg = True
        Call GridRequery()
        ShowOpeningScreen_flg = False

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    '''  ソート処理
    ''' </summary>
    Private Sub pnss_Sort(ByRef vms_sort_flg As Boolean)
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' Sorting is applied only when the caller passes True; codes 0, 1 and 2 pick the column
        ' lists, and any other code leaves the current Sort unchanged.
        If vms_sort_flg = True Then

            Select Case cdz_SIM.vgs_sort_flg
                Case 0
                    'シベツID
                    vmo_RS_Orign.Sort = "[ID]"
                Case 1
                    '市町村コード 指定番号 ID
                    vmo_RS_Orign.Sort = "[市町村コード],[指定番号],[ID]"
                Case 2
                    '給与所得者異動コード
                    vmo_RS_Orign.Sort = "[給与所得者異動コード],[市町村コード],[ID]"
            End Select
        End If
        ' The Find runs whether or not a sort was applied, so the cursor returns to the row whose
        ' ID is vgs_Id even after a re-sort changes row order.
        vmo_RS_Orign.Find("[ID] = " & cdz_SIM.vgs_Id, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' 個人税  更新チェック用のイベント
    ''' </summary>
    Public Function pnfs_Kousin_Chek()
        ' No return type is declared, so under Option Strict Off the result is an Object holding
        ' True or False.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim ln_Ans As Integer
        ' Answers are 6 (Yes: save, then continue), 7 (No: continue without saving) and 2 (Cancel:
        ' stay).
        ln_Ans = MessageService.DispMsg(4107, "")

        Select Case ln_Ans
            Case 6      ' 「はい」ボタンがクリックされた場合
                '入力項目のロストフォーカス処理を行う（メニューからはフォーカスが移らない）
                For ln_Ctl_Index As Integer = 0 To 1
                    otxt_Ken_Leave(otxt_Ken(ln_Ctl_Index), New System.EventArgs())
                Next
                For ln_zei_index As Integer = 0 To 3
                    otxt_Zei_LostFocus(ln_zei_index)
                Next
                vms_Err = 0
                pnfs_Date_Check()
                ' A date error returns False without saving, so the caller stays on the current
                ' record.
                If vms_Err = 1 Then
                    pnfs_Kousin_Chek = False
                    TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Function
                End If

                ' The flag is set True before saving and put back to False on either failure path,
                ' so a failed save keeps the prompt active for the next command.
                cdz_SIM.vgs_Kousin_flg = True
                cdz_SIM.vgs_err_syori = True 'トランザクション単位エラー処理
                Call pnfs_File_Update()

                If cdz_SIM.vgs_err_syori = True Then '2010.02.16 規則対応　開始
                    '"2.5.2	個税ヘッダテーブル処理"を呼び出し
                    Call pnfs_Head_Update()
                    If cdz_SIM.vgs_err_syori = True Then
                        '"合計件数TEXTボックスへの値設定"
                        cdz_Common.vgo_DB.CommitTrans()
                        olbl_Kensu.Text = VB6.Format(vmo_RS_Head.Fields("データ合計件数").Value, "#,##0")
                    Else
                        ' Both failure branches still call CommitTrans before returning False.
                        pnfs_Kousin_Chek = False
                        cdz_SIM.vgs_Kousin_flg = False
                        cdz_Common.vgo_DB.CommitTrans()
                        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                        Exit Function
                    End If
                Else
                    pnfs_Kousin_Chek = False
                    cdz_SIM.vgs_Kousin_flg = False
                    cdz_Common.vgo_DB.CommitTrans()
                    TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Function
                End If '2010.02.16 規則対応　終了
                ' True is returned only after both updates succeed and the total count label has
                ' been refreshed.
                pnfs_Kousin_Chek = True

            Case 7        ' 「いいえ」ボタンがクリックされた場合
                'そのまま遷移
                pnfs_Kousin_Chek = True
            Case 2       ' 「キャンセル」ボタンがクリックされた場合
                pnfs_Kousin_Chek = False
        End Select
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    ''' <summary>
    ''' 画面に表示するメソッド　
    ''' </summary>
    Public Sub pnfs_Gamen_Set()
        'この画面を表示する
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        '"IDフィールドの内容をデータを識別するグローバル変数変数（vgs_Id）に設定する"
        cdz_SIM.vgs_Id = vmo_RS_Orign.Fields("ID").Value

        '・市区町村コード
        otxt_SityoCd.Text = VB6.Format(vmo_RS_Orign.Fields("市町村コード").Value, "000000")
        '・市区町村指定番号
        otxt_Sitei.Text = vmo_RS_Orign.Fields("指定番号").Value & ""
        '・市区町村名カナ
        otxt_SityoNm_Kana.Text = vmo_RS_Orign.Fields("市町村名カナ").Value & ""
        '・市区町村名・組織名漢字
        otxt_SityoNm_Kanji.Text = vmo_RS_Orign.Fields("市町村名漢字").Value & ""
        '・給与件数・人員
        otxt_Ken(0).Text = VB6.Format(vmo_RS_Orign.Fields("給与件数").Value, "#,##0")
        ' Counts and amounts use the "#,##0" format; for example, 1234567 is shown as "1,234,567".
        otxt_Ken(1).Text = VB6.Format(vmo_RS_Orign.Fields("人員").Value, "#,##0")
        '・金額・税額
        otxt_Zei(0).Text = VB6.Format(vmo_RS_Orign.Fields("給与金額").Value, "#,##0")
        otxt_Zei(1).Text = VB6.Format(vmo_RS_Orign.Fields("支払金額").Value, "#,##0")
        otxt_Zei(2).Text = VB6.Format(vmo_RS_Orign.Fields("市町村民税").Value, "#,##0")
        otxt_Zei(3).Text = VB6.Format(vmo_RS_Orign.Fields("都道府県民税").Value, "#,##0")
        '・退職者　件数
        olbl_Taisyoku_Ken.Text = VB6.Format(vmo_RS_Orign.Fields("退職者件数").Value, "#,##0")
        olbl_taisyoku_Zei.Text = VB6.Format(vmo_RS_Orign.Fields("退職者金額").Value, "#,##0")
        '・合計件数　件数
        olbl_Gou_Ken.Text = VB6.Format(vmo_RS_Orign.Fields("合計件数").Value, "#,##0")
        olbl_Gou_Zei.Text = VB6.Format(vmo_RS_Orign.Fields("合計金額").Value, "#,##0")
        '・個税Ｄ. 給与所得者異動コード
        ocbo_Idou.SelectedIndex = Val(vmo_RS_Orign.Fields("給与所得者異動コード").Value)
        '異動コードが0の場合、各フィールドの項目は使用不可とする
        If Val(vmo_RS_Orign.Fields("給与所得者異動コード").Value) = 0 Then
            otxt_Ken(1).Enabled = False
            otxt_Zei(1).Enabled = False
            otxt_Zei(2).Enabled = False
            otxt_Zei(3).Enabled = False

        Else
            otxt_Ken(1).Enabled = True
            otxt_Zei(1).Enabled = True
            otxt_Zei(2).Enabled = True
            otxt_Zei(3).Enabled = True

        End If

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' 給与所得者異動コード用のデータを作成するメソッド
    ''' </summary>
    Private Sub pnfs_Idou_Set()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim lo_RS_Idou As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim ln_Row_Index As Integer

        '・給与所得者異動コード
        '"異動コードのレコードセットを給与所得者異動コードコンボボックスへ追加する"
        lo_RS_Idou = cdz_Common.vgo_DB.Execute("CS異動")

        odat_Csidou.DataSource = lo_RS_Idou.DataSource
        'グローバル変数にレコードセットオブジェクトを設定する
        vmo_RS_Csidou = lo_RS_Idou

        ' The items are cleared first so that ln_Row_Index matches each new item's position when
        ' SetItemData stores that row's numeric code.
        ocbo_Idou.Items.Clear()
        ln_Row_Index = 0    '種類 カウンター

        ' The loop leaves vmo_RS_Csidou positioned at EOF.
        Do While vmo_RS_Csidou.EOF = False
            ocbo_Idou.Items.Add(vmo_RS_Csidou.Fields("内容").Value)
            VB6.SetItemData(ocbo_Idou, ln_Row_Index, Val(vmo_RS_Csidou.Fields("コード").Value))
            '"反復処理"
            vmo_RS_Csidou.MoveNext()
            ln_Row_Index = ln_Row_Index + 1
        Loop

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ' ブロック名：pnfs_SIM2_Gamen_Clear

    '処理概要：入力項目をクリアする
    Public Sub pnfs_SIM2_Gamen_Clear()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '・市区町村コード
        otxt_SityoCd.Text = ""
        '・市区町村指定番号
        otxt_Sitei.Text = ""
        '・市区町村名カナ
        otxt_SityoNm_Kana.Text = ""
        '・市区町村名・組織名漢字
        otxt_SityoNm_Kanji.Text = ""
        '・給与件数・人員
        otxt_Ken(0).Text = "0"
        otxt_Ken(1).Text = "0"
        '・金額・税額
        otxt_Zei(0).Text = "0"
        otxt_Zei(1).Text = "0"
        otxt_Zei(2).Text = "0"
        otxt_Zei(3).Text = "0"
        '・退職者　件数
        olbl_Taisyoku_Ken.Text = "0"
        olbl_taisyoku_Zei.Text = "0"
        '・合計件数　件数
        olbl_Gou_Ken.Text = "0"
        olbl_Gou_Zei.Text = "0"
        '・個税Ｄ. 給与所得者異動コード
        ocbo_Idou.SelectedIndex = 0

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
End Class
