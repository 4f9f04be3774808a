' Drives a list screen for the 振込ＨＴTBL records whose 種別コード is 11 or 12. On load the form hides
' itself and puts the designer controls into the ocmd_GamenStatus and ocsc_ToolButton arrays. It
' then shows or enables buttons and menu items from the permission flags, binds the query result
' rec_ichiran to the grid and shows itself again. Menu items, toolbar buttons and group buttons
' each pass a fixed index to one of two dispatchers, ocsc_ToolButton_Click or
' ocmd_GamenStatus_Click, so an index means the same action from every entry point. Grid
' double-clicks and the otim_Sairi timer repeat the group-1 checks and then hand over to FM_KYM02,
' and all of these paths share rec_ichiran, the current grid row, vgs_FileNO and
' vgs_SyukkinKozaRequeryFlg.
Imports PCBank.FBWCommon

Partial Friend Class FM_KYM01
    Inherits PCBank.FBWCommon.BaseForm

    '----------------------------------------------------------------
    'ボタングループでボタン操作を可能とする
    'ボタンが1 個の場合ボタン配列を利用し、
    'ボタンが２個以上の場合ボタンごとに定義する
    '----------------------------------------------------------------

    Private Sub FM_KYM01_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim vls_sql As String  'SQL文格納
        Dim ivl_Index As Short    'カラムインデックス
        Dim vms_Index As Integer

        ' visibleEvent is held False and the form kept hidden for the whole setup, and both are
        ' switched back only after the grid has its data source, so the screen is never shown half
        ' configured.
        visibleEvent = False
        Me.Visible = False

        'ヘッダーの文字位置をデータの文字位置と合わせる
        For ivl_Index = 0 To odbg_ichiran_KYM1.ColumnCount - 1

            ' Copies each column's data alignment onto its header cell, so right-aligned amount
            ' columns also get right-aligned headers; with zero columns the loop body never runs.
            odbg_ichiran_KYM1.Columns.Item(ivl_Index).HeaderCell.Style.Alignment = odbg_ichiran_KYM1.Columns.Item(ivl_Index).DefaultCellStyle.Alignment

        Next ivl_Index

        '----------------------------------------------------------------
        '共通変数のボタンコントロール配列とツールバーボタンコントロール
        'を設定
        '----------------------------------------------------------------
        ocmd_GamenStatus(0) = ocmd_GamenStatus_0
        ' The arrays must be filled before the permission blocks below, because those blocks reach
        ' every control through an array slot rather than through the control field.
        ocmd_GamenStatus(1) = ocmd_GamenStatus_1
        ocmd_GamenStatus(2) = ocmd_GamenStatus_2
        ocmd_GamenStatus(3) = ocmd_GamenStatus_3
        ocmd_GamenStatus(4) = ocmd_GamenStatus_4
        ocmd_GamenStatus(5) = ocmd_GamenStatus_5

        ' Tool slot 6 is never assigned, and no handler or dispatch case in this form uses index
        ' 6; slots 0 to 5 and 7 to 9 map one to one onto the designer buttons.
        ocsc_ToolButton(0) = ocsc_ToolButton_0
        ocsc_ToolButton(1) = ocsc_ToolButton_1
        ocsc_ToolButton(2) = ocsc_ToolButton_2
        ocsc_ToolButton(3) = ocsc_ToolButton_3
        ocsc_ToolButton(4) = ocsc_ToolButton_4
        ocsc_ToolButton(5) = ocsc_ToolButton_5
        ocsc_ToolButton(7) = ocsc_ToolButton_7
        ocsc_ToolButton(8) = ocsc_ToolButton_8
        ocsc_ToolButton(9) = ocsc_ToolButton_9

        '----------------------------------------------------------------
        'ツールバーのIDを設定
        '----------------------------------------------------------------
        pfss_Magic(Me)

        '----------------------------------------------------------------
        'ユーザーの権限によって操作可能なボタンを選択する
        'セキュリティ項目の作成をチェック
        '----------------------------------------------------------------
        vms_ToolButtonIndex = 999
        ' Every permission flag is compared with the string "1", so any other value counts as not
        ' granted in these blocks. The later blocks can make buttons 4, 8 and 9 visible again
        ' after this one, so the order of the blocks decides the final state.
        If vgs_Sec_Sakusei = "1" Then             '作成

            'ボタングループを使用可能にする
            ocmd_GamenStatus(1).Enabled = True
            'ツールバーの作成系ボタンを使用可能にする
            For vms_Index = 0 To 4
                ' Indexes 0 to 4 are open, edit, copy, delete and print according to the handler
                ' headers below; the close button at index 5 is never touched by any permission
                ' block.
                ocsc_ToolButton(vms_Index).Visible = True
            Next
            ocsc_ToolButton(7).Visible = True   '併合
            ocsc_ToolButton(8).Visible = True   '転送
            ocsc_ToolButton(9).Visible = True   '取込

            'メニューの作成に関する項目を可能にする
            m_open.Enabled = True
            m_Print.Enabled = True
            m_Edit_Syosai.Enabled = True
            m_Copy.Enabled = True
            m_Del.Enabled = True
            m_Tensou.Enabled = True
            m_Mrege.Enabled = True
            m_Torikomi.Enabled = True

        Else                                        '作成権限なし

            'ボタングループを使用不可にする
            ocmd_GamenStatus(1).Enabled = False
            'ツールバーの使用できないボタンを不可視にする
            For vms_Index = 0 To 3
                ' Only 0 to 3 are hidden here, so print (4), transfer (8) and import (9) stay as
                ' the designer left them. The confirm, send and all-zero blocks below then decide
                ' them. For example, create "0" with confirm "1" ends with 0 to 3 and 7 hidden and
                ' 4, 8 and 9 shown.
                ocsc_ToolButton(vms_Index).Visible = False
            Next
            ocsc_ToolButton(7).Visible = False   '併合

            'メニューの作成に関する項目を不可にする
            m_open.Enabled = False
            m_Edit_Syosai.Enabled = False
            m_Copy.Enabled = False
            m_Del.Enabled = False
            m_Mrege.Enabled = False

        End If

        'セキュリティが確認でありかつ作成権限がない場合に操作可能
        If vgs_Sec_Kakunin = "1" Then           '確認

            'ボタングループを使用可にする
            ocmd_GamenStatus(2).Enabled = True
            'ツールバーのボタンを使用可能とする
            ocsc_ToolButton(4).Visible = True
            ' Confirm and send grant the same toolbar and menu items, so either flag alone is
            ' enough to show print, transfer and import.
            ocsc_ToolButton(8).Visible = True   '転送
            ocsc_ToolButton(9).Visible = True   '取込

            'メニューの確認に関する項目を可能にする
            m_Print.Enabled = True
            m_Tensou.Enabled = True
            m_Torikomi.Enabled = True

        Else

            'ボタングループを使用不可にする
            ocmd_GamenStatus(2).Enabled = False

        End If
        'セキュリティが送信でありかつ確認権限がない場合に操作可能
        If vgs_Sec_Soushin = "1" Then           '送信

            'ボタングループを使用可能にする
            ocmd_GamenStatus(3).Enabled = True
            'ツールバーのボタンを使用可能とする
            ocsc_ToolButton(4).Visible = True
            ocsc_ToolButton(8).Visible = True   '転送
            ocsc_ToolButton(9).Visible = True   '取込

            'メニューの確認に関する項目を可能にする
            m_Print.Enabled = True
            m_Tensou.Enabled = True
            m_Torikomi.Enabled = True

        Else

            'ボタングループを使用不可にする
            ocmd_GamenStatus(3).Enabled = False

        End If

        '作成、確認、送信のセキュリティが0なら
        '印刷、転送、取込ボタン、メニューを不可にする
        If vgs_Sec_Sakusei = "0" And vgs_Sec_Kakunin = "0" And vgs_Sec_Soushin = "0" Then

            ' This block only runs when all three flags are exactly "0". If a flag holds some
            ' other non-"1" value, buttons 4, 8 and 9 keep whatever state the earlier blocks left.
            ocsc_ToolButton(4).Visible = False
            ocsc_ToolButton(8).Visible = False   '転送
            ocsc_ToolButton(9).Visible = False   '取込

            m_Print.Enabled = False
            m_Tensou.Enabled = False
            m_Torikomi.Enabled = False

        End If

        ' Group buttons 4 and 5 each depend on a single flag and on nothing else, unlike the
        ' toolbar buttons above.
        If vgs_Sec_Syoukai = "1" Then           '照会

            'ボタングループを使用可にする
            ocmd_GamenStatus(4).Enabled = True

        Else

            'ボタングループを使用不可にする
            ocmd_GamenStatus(4).Enabled = False

        End If

        If vgs_Sec_Houkoku = "1" Then           '報告

            'ボタングループを使用可にする
            ocmd_GamenStatus(5).Enabled = True

        Else

            'ボタングループを使用不可にする
            ocmd_GamenStatus(5).Enabled = False

        End If

        '----------------------------------------------------------------
        'グリッドに表示するデータの組込 
        '----------------------------------------------------------------
        vls_sql = "SELECT DISTINCTROW 振込ＨＴTBL.データ送信件数, "
        ' Left takes the first two characters of 種別名 for the short 種別 column.
        vls_sql = vls_sql & "Left([種別名],2) AS 種別, 振込ＨＴTBL.ファイル内容, "
        vls_sql = vls_sql & "振込ＨＴTBL.作成日, 振込ＨＴTBL.処理状態, "
        vls_sql = vls_sql & "振込ＨＴTBL.依頼人コード, "
        ' In this Jet/Access SQL, the "@@" format pads to two characters with a leading space, so
        ' month 3 and day 5 display as " 3/ 5" rather than "03/05".
        vls_sql = vls_sql & "Format(Month([取組日]),""@@"") & ""/"" & "
        vls_sql = vls_sql & "Format(Day([取組日]),""@@"") AS 振込日, "
        ' Formatting the account number with '0' returns it as text with no fixed width or zero
        ' padding.
        vls_sql = vls_sql & "振込ＨＴTBL.預金種目, Format(振込ＨＴTBL.口座番号,'0') as 口座番号 , "
        vls_sql = vls_sql & "CS処理状態.内容 AS 内容1, CS預金種目.内容 AS 内容2, CS転送状態.内容 AS 内容3, "
        vls_sql = vls_sql & "振込ＨＴTBL.仕向銀行コード AS 銀行コード, "
        ' The IIf fallbacks show the kanji name when it is present and fall back to the kana name
        ' when the kanji column is Null; the same pattern is used for the requester name and the
        ' branch name.
        vls_sql = vls_sql & "IIf([仕向銀行名漢字] Is Null,[仕向銀行名カナ],[仕向銀行名漢字]) AS 銀行名, "
        vls_sql = vls_sql & "振込ＨＴTBL.ファイル識別番号, "
        vls_sql = vls_sql & "IIf([依頼人名漢字] Is Null,[依頼人名カナ],[依頼人名漢字]) AS 依頼人名, "
        vls_sql = vls_sql & "振込ＨＴTBL.仕向支店コード AS 支店コード, "
        vls_sql = vls_sql & "IIf([仕向支店名漢字] Is Null,[仕向支店名カナ],[仕向支店名漢字]) AS 支店名, "
        vls_sql = vls_sql & "振込ＨＴTBL.仕向銀行コード, 振込ＨＴTBL.ソート順, 振込ＨＴTBL.種別コード, "
        ' A Null 転送日時 stays Null. Otherwise the year is kept at four digits, month, day and hour
        ' are space-padded to two characters and the minutes keep their leading zero. For example,
        ' month 3, day 5, hour 9 and minute 7 become "/ 3/ 5  9:07" after the year.
        vls_sql = vls_sql & " iif(転送日時 is null,null,"
        vls_sql = vls_sql & " Format(転送日時,'yyyy') & '/' &"
        vls_sql = vls_sql & " Format(val(Format(転送日時,'mm')),'@@') & '/' &"
        vls_sql = vls_sql & " Format(val(Format(転送日時,'dd')),'@@') & ' ' &"
        vls_sql = vls_sql & " Format(val(left(format(転送日時,'hh:nn'),2)),'@@') & ':' &"
        vls_sql = vls_sql & " right(format(転送日時,'hh:nn'),2)) as 転送日時表示用,"
        vls_sql = vls_sql & "振込ＨＴTBL.宛先, 振込ＨＴTBL.データ送信件数, 振込ＨＴTBL.合計金額  "
        ' Every join is an INNER JOIN, so a row whose 処理状態, 預金種目 or 転送状態 code has no entry in its
        ' code table is left out of the list entirely.
        vls_sql = vls_sql & "FROM ((CS処理状態 INNER JOIN 振込ＨＴTBL "
        vls_sql = vls_sql & "ON CS処理状態.コード = 振込ＨＴTBL.処理状態) "
        vls_sql = vls_sql & "INNER JOIN CS預金種目 ON 振込ＨＴTBL.預金種目 = CS預金種目.コード) "
        vls_sql = vls_sql & "INNER JOIN CS転送状態 ON 振込ＨＴTBL.転送状態 = CS転送状態.コード "
        ' Only 種別コード 11 and 12 are listed, and the newest 作成日 comes first; grid row positions
        ' follow this order, which the transfer case relies on when it selects a row by recordset
        ' position.
        vls_sql = vls_sql & "Where (((振込ＨＴTBL.種別コード) = 11 Or (振込ＨＴTBL.種別コード) = 12)) "
        vls_sql = vls_sql & "ORDER BY 振込ＨＴTBL.作成日 DESC;"

        '----------------------------------------------------------------
        'SQL文を実行し、該当レコードを取り出す
        '----------------------------------------------------------------
        rec_ichiran = vgo_DB.Execute(vls_sql)

        '----------------------------------------------------------------
        '抽出データを一覧画面に表示
        '----------------------------------------------------------------
        odat_Ichiran_KYM1.DataSource = rec_ichiran.DataSource

        'メニューが使われていたかの判別をするフラグ
        otxt_CallStatus.Text = vgs_Kunrenflg
        ' Shown only after the grid is bound and otxt_CallStatus is set.
        Me.Visible = True
        visibleEvent = True
        '出金口座情報SQL実行フラグをOFFにする
        vgs_SyukkinKozaRequeryFlg = False
        ' The requery flag is cleared at the end of load, so a value left over from before does
        ' not trigger an extra grid requery on the first toolbar action.
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    Private Sub FM_KYM01_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Cancel is a local copy of the event's flag. Changes to it take effect only because it is
        ' written back to eventArgs at the end of the handler.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        '----------------------------------------------------------------
        'タスクバーの終了ボタン、Alt + F4によるフォーム終了を無効にする
        '----------------------------------------------------------------
        If closeBtn = False Then
            ' While closeBtn is False, a close started by the user (for example from the title-bar
            ' button) shows pfss_UnloadMSG and is cancelled. Closes for other CloseReason values
            ' pass straight through.
            If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
                Call pfss_UnloadMSG()
                Cancel = True
            End If
        End If

        ' Runs for every user-initiated close, whether or not the block above set Cancel.
        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
            Call pfss_UnloadForm()
        End If

        ' Without this write-back, the cancellation decided above would be lost, because Boolean
        ' is a value type.
        eventArgs.Cancel = Cancel
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '################################################################
    '戻り値：なし                                                   
    '機能  ：コピー                                     
    '注意事項：
    '################################################################

    Public Sub m_Copy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Copy.Click

        ' Menu copy and toolbar button 2 share one path, so the row-selection check inside the
        ' dispatcher applies to both.
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        'コピー
        Call ocsc_ToolButton_Click(2)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '################################################################
    '戻り値：なし                                                   
    '機能  ：削除                                     
    '注意事項：
    '################################################################
    Public Sub m_Del_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Del.Click

        ' Delete goes through index 3, which in the dispatcher performs no row-selection check of
        ' its own before pnss_RecordDel.
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        '削除
        Call ocsc_ToolButton_Click(3)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '################################################################
    '戻り値：なし                                                   
    '機能  ：詳細編集                                     
    '注意事項：
    '################################################################

    Public Sub m_Edit_Syosai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Edit_Syosai.Click

        ' Edit is index 1, which requires pnss_CheckMark to pass before pnss_RecordEdit runs.
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        '修正
        Call ocsc_ToolButton_Click(1)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '################################################################
    '戻り値：なし                                                   
    '機能  ：終了                                     
    '注意事項：
    '################################################################
    Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        ' Index 5 calls Application.Exit, so this menu item ends the whole application rather than
        ' closing only this form.
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        '行修正を終了する
        Call ocsc_ToolButton_Click(5)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '################################################################
    '戻り値：なし                                                   
    '機能  ：併合                                     
    '注意事項：
    '################################################################
    Public Sub m_Mrege_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Mrege.Click

        ' Merge uses index 7, which runs pnss_Merge directly with no selection check in the
        ' dispatcher.
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        '併合            
        Call ocsc_ToolButton_Click(7)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '################################################################
    '戻り値：なし                                                   
    '機能  ：開く                                     
    '注意事項：
    '################################################################
    Public Sub m_open_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_open.Click

        ' Open uses index 0, which calls pnss_RecordAdd without checking for a selected row.
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        '開く
        Call ocsc_ToolButton_Click(0)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '################################################################
    '戻り値：なし                                                   
    '機能  ：印刷                                   
    '注意事項：
    '################################################################

    Public Sub m_Print_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Print.Click

        ' Print uses index 4, so printing is reached by the same path as the toolbar print button.
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(4)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '################################################################
    '戻り値：なし                                                   
    '機能  ：転送                                     
    '注意事項：
    '################################################################
    Public Sub m_Tensou_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Tensou.Click

        ' Transfer uses index 8, which needs exactly one selected row and otherwise shows message
        ' 7286.
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(8)   '転送

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '################################################################
    '戻り値：なし                                                   
    '機能  ：取り込み                                     
    '注意事項：
    '################################################################
    Public Sub m_Torikomi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Torikomi.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' The import button and the whole form are disabled during the import. DoEvents then
        ' processes pending messages while the form is still disabled, and only after that are
        ' both enabled again; the toolbar import handler follows the same sequence.
        ocsc_ToolButton_9.Enabled = False
        Me.Enabled = False
        Call ocsc_ToolButton_Click(9)
        '他の処理を受け付ける
        Application.DoEvents()

        Me.Enabled = True
        ocsc_ToolButton_9.Enabled = True

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '################################################################
    '戻り値：なし                                                   
    '機能  ：グループ名(照)で選択されたボタンに対する処理を実行      
    '        する                                                   
    '        照会グループへの移行                                    
    '注意事項：なし                                                 
    '################################################################

    Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click


        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' All six group buttons only log and pass their own index to ocmd_GamenStatus_Click, so
        ' any change in behaviour belongs in that dispatcher.
        Call ocmd_GamenStatus_Click(0)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '################################################################
    '戻り値：なし                                                   
    '機能  ：グループ名(作)で選択されたボタンに対する処理を実行      
    '        する                                                   
    '        作成グループへの移行                                    
    '注意事項：なし                                                 
    '################################################################
    Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(1)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '################################################################
    '戻り値：なし
    '機能  ：グループ名(検)で選択されたボタンに対する処理を実行
    '        する 
    '        検索グループへの移行
    '注意事項：なし
    '################################################################
    Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(2)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '################################################################
    '戻り値：なし                                                   
    '機能  ：グループ名(処)で選択されたボタンに対する処理を実行      
    '        する                                                   
    '        処理グループへの移行                                    
    '注意事項：なし                                                 
    '################################################################
    Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(3)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '################################################################
    '戻り値：なし                                                   
    '機能  ：グループ名(終)で選択されたボタンに対する処理を実行      
    '        する                                             
    '        終了グループへの移行                                        
    '注意事項：なし                                                 
    '################################################################
    Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(4)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '################################################################
    '戻り値：なし                                                   
    '機能  ：グループ名(報)で選択されたボタンに対する処理を実行      
    '        する                                                   
    '        報告グループへの移行                                    
    '注意事項：なし                                                 
    '################################################################
    Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(5)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '################################################################
    '戻り値：なし                                                   
    '機能  ：ボタン名で選択されたボタンに対する処理を実行           
    '        する                                                   
    '        照会グループへの移行                                       
    '注意事項：なし                                                 
    '################################################################
    Private Sub ocmd_GamenStatus_Click(ByRef vms_Index As Integer)
        ' Index 0 does nothing. Index 1 runs the full set of checks, index 2 runs only the row and
        ' trailer checks, and 3 to 5 go straight to pfss_MoveScreen. A failed check returns
        ' without disabling anything, so the list stays usable.
        TraceLog.DebugLog(vgs_UserID, "開始")
        Select Case vms_Index
            Case 0
            Case 1

                ' A False result from pnss_CheckMark aborts the move; the checks after it read
                ' CurrentRow, so the row check comes first.
                If pnss_CheckMark() = False Then                                        '一行選択チェック
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
                'トレーラデータの存在チェック（取組日チェック）
                If pffs_ChkTrailerNull(odbg_ichiran_KYM1.CurrentRow.Cells("種別コード").Value, _
                                       odbg_ichiran_KYM1.CurrentRow.Cells("ファイル識別番号").Value, True) = False Then
                    ' pffs_ChkTrailerNull receives the current row's 種別コード and ファイル識別番号 with True.
                    ' A False result stops the move before anything is posted or disabled.
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
                '再利用チェック
                If odbg_ichiran_KYM1.CurrentRow.Cells("処理状態").Value = 4 Then '再利用(=4)  
                    ' Only rows whose 処理状態 is 4 go through pffs_ChkSairiyou; other states skip
                    ' this check.
                    If pffs_ChkSairiyou() = False Then                              '再利用チェック
                        TraceLog.DebugLog(vgs_UserID, "終了")
                        Exit Sub
                    End If
                End If
                '作成中閲覧チェック
                If odbg_ichiran_KYM1.CurrentRow.Cells("処理状態").Value = 2 Then    '作成中(=2)
                    '管理キーチェック
                    If vgs_KanriKey_Umu = 1 Then
                        'メッセージ追加
                        Call pfss_KanriKey_Check()

                        ' For 処理状態 2, when vgs_KanriKey_Umu is 1, the move continues only if
                        ' FMZ_0012.Instance.ButtonResult is 1 after pfss_KanriKey_Check. Any other
                        ' result returns.
                        If FMZ_0012.Instance.ButtonResult <> 1 Then
                            TraceLog.DebugLog(vgs_UserID, "終了")
                            Exit Sub
                        End If
                    End If
                End If
                '振込ＨＴTBLＲ／Ｏ
                Call pffs_Post_HTBL(11, vgs_FileNO, 0)

                ' The form and grid are disabled before the move and are not enabled again in this
                ' method.
                Me.Enabled = False
                odbg_ichiran_KYM1.Enabled = False

                Call pfss_MoveScreen(vms_Index, Me)                                               '登録画面へ遷移する

            Case 2
                ' Index 2 checks only the row and the trailer, so the reuse and 作成中 checks do not
                ' apply to it.
                If pnss_CheckMark() = False Then                                        '一行選択チェック
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If

                'トレーラデータの存在チェック（取組日チェック）
                If pffs_ChkTrailerNull(odbg_ichiran_KYM1.CurrentRow.Cells("種別コード").Value, _
                                       odbg_ichiran_KYM1.CurrentRow.Cells("ファイル識別番号").Value, True) = False Then
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If

                Me.Enabled = False
                odbg_ichiran_KYM1.Enabled = False

                Call pfss_MoveScreen(vms_Index, Me)                                               '登録画面へ遷移する

            Case Else
                ' Indexes 3, 4 and 5, plus any other value, disable the form and move at once with
                ' no row check.
                Me.Enabled = False
                odbg_ichiran_KYM1.Enabled = False

                Call pfss_MoveScreen(vms_Index, Me)                                               '登録画面へ遷移する

        End Select
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '################################################################
    '戻り値：なし                                                   
    '機能  ：ボタン名(開)で選択されたボタンに対する処理を実行       
    '        する                                                   
    '        開く                                                   
    '注意事項：なし                                                 
    '################################################################
    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(0)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '################################################################
    '戻り値：なし                                                   
    '機能  ：ボタン名(詳)で選択されたボタンに対する処理を実行       
    '        する                                                   
    '        詳細編集                                               
    '注意事項：なし                                                 
    '################################################################
    Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(1)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '################################################################
    '戻り値：なし                                                   
    '機能  ：ボタン名(複)で選択されたボタンに対する処理を実行       
    '        する                                                   
    '                                                               
    '注意事項：なし                                                 
    '################################################################
    Private Sub ocsc_ToolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(2)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '################################################################
    '戻り値：なし                                                   
    '機能  ：ボタン名(削)で選択されたボタンに対する処理を実行       
    '        する                                                   
    '        削除                                                   
    '注意事項：なし                                                 
    '################################################################
    Private Sub ocsc_ToolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_3.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(3)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '################################################################
    '戻り値：なし                                                   
    '機能  ：ボタン名(印)で選択されたボタンに対する処理を実行       
    '        する                                                   
    '        印刷                                                   
    '注意事項：なし                                                 
    '################################################################
    Private Sub ocsc_ToolButton_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_4.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(4)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '################################################################
    '戻り値：なし                                                   
    '機能  ：ボタン名(閉)で選択されたボタンに対する処理を実行       
    '        する                                                   
    '        閉じる                                                   
    '注意事項：なし                                                 
    '################################################################
    Private Sub ocsc_ToolButton_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_5.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(5)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '################################################################
    '戻り値：なし                                                   
    '機能  ：ボタン名(併)で選択されたボタンに対する処理を実行       
    '        する                                                   
    '        併合           
    '注意事項：なし                                                 
    '################################################################
    Private Sub ocsc_ToolButton_7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_7.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(7)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '################################################################
    '戻り値：なし                                                   
    '機能  ：ボタン名(転)で選択されたボタンに対する処理を実行       
    '        する                                                   
    '        転送           
    '注意事項：なし                                                 
    '################################################################
    Private Sub ocsc_ToolButton_8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_8.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(8)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '################################################################
    '戻り値：なし                                                   
    '機能  ：ボタン名(取)で選択されたボタンに対する処理を実行       
    '        する                                                   
    '        取り込み          
    '注意事項：なし                                                 
    '################################################################
    Private Sub ocsc_ToolButton_9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_9.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ocsc_ToolButton_9.Enabled = False
        Me.Enabled = False
        Call ocsc_ToolButton_Click(9)
        '他の処理を受け付ける
        Application.DoEvents()

        Me.Enabled = True
        ocsc_ToolButton_9.Enabled = True

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '################################################################
    '戻り値：なし                                                   
    '機能  ：ボタン名で選択されたボタンに対する処理を実行           
    '        する                                                   
    '        照会グループへの移行                                       
    '注意事項：なし                                                 
    '################################################################
    Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)

        TraceLog.DebugLog(vgs_UserID, "開始")
        ' vms_ToolButtonIndex is reset to 999 on every toolbar action, the same value Load sets,
        ' before the case is chosen.
        vms_ToolButtonIndex = 999
        Select Case vms_Index

            Case 0  'Openボタン
                '**************************************************
                '作成中のデータを複写します。
                Call pnss_RecordAdd()
                '***************************************************
            Case 1  '修正
                ' Exit Select skips only this case's body; the requery-flag handling after the
                ' Select still runs.
                If pnss_CheckMark() = False Then Exit Select                        '一行選択チェック
                '**************************************************
                '選択されている振込ファイルを修正します。
                Call pnss_RecordEdit()
                '***************************************************
            Case 2  '複写
                If pnss_CheckMark() = False Then Exit Select
                Call pnss_RecordCopy()
            Case 3  '凍結
                ' Delete runs pnss_RecordDel without pnss_CheckMark here, unlike edit and copy.
                Call pnss_RecordDel()
            Case 4  '印刷
                Call pnss_print()
            Case 5  '閉じる
                ' The end is logged here because Application.Exit closes the application's forms.
                TraceLog.DebugLog(vgs_UserID, "終了")
                Application.Exit()
            Case 7  '併合
                Call pnss_Merge()
            Case 8  '転送
                ' SelectedRows must hold exactly one row; zero rows or several rows both fall
                ' through to the error branch.
                If odbg_ichiran_KYM1.SelectedRows.Count = 1 Then

                    'トレーラデータの存在チェック（取組日チェック）
                    If pffs_ChkTrailerNull(odbg_ichiran_KYM1.CurrentRow.Cells("種別コード").Value, _
                                           odbg_ichiran_KYM1.CurrentRow.Cells("ファイル識別番号").Value, True) = False Then
                        TraceLog.DebugLog(vgs_UserID, "終了")
                        Exit Sub
                    End If

                    ' The file number is saved in vgs_Kym1FileNO before the dialog runs, and it is
                    ' what the Find below uses to bring the selection back to the same file.
                    vgs_Kym1FileNO = vgs_FileNO
                    FM_KYS06.ShowDialog()
                    ' The default FM_KYS06 instance is disposed after its modal run.
                    FM_KYS06.Dispose()

                    ' Find searches forward from the current record with a skip of 0 and leaves
                    ' the recordset at EOF when no record matches.
                    rec_ichiran.Find("ファイル識別番号 = " & vgs_Kym1FileNO, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)

                    ' When no match is found but records exist, the recordset moves to the first
                    ' record, so the first grid row gets selected instead. An empty recordset
                    ' stays at EOF and nothing is selected.
                    If rec_ichiran.EOF And rec_ichiran.RecordCount > 0 Then
                        rec_ichiran.MoveFirst()
                    End If

                    If Not rec_ichiran.EOF Then
                        ' RecordPostion is used directly as the grid row index, which holds only
                        ' while the grid rows keep the recordset's order and filter.
                        odbg_ichiran_KYM1.Rows(rec_ichiran.RecordPostion).Selected = True
                        odbg_ichiran_KYM1.CurrentCell = odbg_ichiran_KYM1.Rows(rec_ichiran.RecordPostion).Cells(0)
                    End If

                Else
                    ' Shown when the selection count is not exactly one. ChDir to vgs_Path still
                    ' runs after this branch as well as after a completed transfer.
                    Call pfss_ErrMsg(7286)
                End If


                '****************************************
                'カレントディレクトリ操作
                '----------------------------------------
                ChDir(vgs_Path)
                '****************************************
            Case 9
                '取込
                Call FM_KYS07.pnss_FM_KYS07_PopUp()

        End Select
        '出金口座情報SQL実行フラグがONの場合
        If vgs_SyukkinKozaRequeryFlg = True Then

            '取り込んだデータの一覧データSQL文を実行
            GridRequery()

        End If
        '出金口座情報SQL実行フラグをOFFにする
        vgs_SyukkinKozaRequeryFlg = False
        ' The requery flag has been acted on and cleared by this point, so each toolbar action
        ' calls GridRequery at most once, and the next action starts with the flag off.
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub


    '################################################################
    '戻り値：なし
    '機能  ：一覧データ上でマウスのダブルクリック
    '        会社情報のトレーラレコードが存在しなければ
    '        編集不可
    '注意事項：なし
    '################################################################
    Private Sub odbg_ichiran_KYM1_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_ichiran_KYM1.CellMouseDoubleClick

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' The header row arrives as -1 and is handled below; only an index below -1 leaves here.
        If e.RowIndex < -1 Then
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' Double-clicks act only while rec_ichiran is not at EOF and only for users whose create
        ' flag is "1". Other users get no response at all.
        If rec_ichiran.EOF = False Then
            If vgs_Sec_Sakusei = "1" Then           '作成
                If pnss_CheckMark() = False Then    '一行選択チェック
                    TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
                    Exit Sub
                End If
                ' On a header double-click, vgs_FileNO is taken from the first selected row, but
                ' only if the current row is itself selected. On a data row, the clicked row must
                ' be both current and selected, so double-clicking an unselected row does nothing.
                If e.RowIndex = -1 Then
                    If Me.odbg_ichiran_KYM1.SelectedRows.Count = 0 Then
                        TraceLog.DebugLog(vgs_UserID, "終了")
                        Exit Sub
                    End If

                    If Me.odbg_ichiran_KYM1.CurrentRow.Selected = False Then
                        TraceLog.DebugLog(vgs_UserID, "終了")
                        Exit Sub
                    End If
                    vgs_FileNO = Me.odbg_ichiran_KYM1.SelectedRows(0).Cells("ファイル識別番号").Value
                Else
                    'マウスクリックされた行と現在の行が異なっていたら処理を行わない
                    If Not (Me.odbg_ichiran_KYM1.CurrentRow.Index = e.RowIndex) OrElse Not Me.odbg_ichiran_KYM1.Rows(e.RowIndex).Selected Then
                        TraceLog.DebugLog(vgs_UserID, "終了")
                        Exit Sub
                    End If
                End If
                'トレーラデータの存在チェック（取組日チェック）
                If pffs_ChkTrailerNull(odbg_ichiran_KYM1.CurrentRow.Cells("種別コード").Value, _
                                       odbg_ichiran_KYM1.CurrentRow.Cells("ファイル識別番号").Value, True) = False Then
                    ' The same trailer check as group button 1, run against the current row.
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
                ' Reuse (state 4) does not open the edit screen from this handler. It starts
                ' otim_Sairi, and the reuse check and screen change run in its Tick after this
                ' mouse event has finished.
                If odbg_ichiran_KYM1.CurrentRow.Cells("処理状態").Value = 4 Then  '処理状態：再利用
                    otim_Sairi.Enabled = True
                    TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
                    Exit Sub
                ElseIf odbg_ichiran_KYM1.CurrentRow.Cells("処理状態").Value = 2 Then  '処理状態：作成中
                    '管理キーチェック
                    If vgs_KanriKey_Umu = 1 Then
                        'メッセージ追加
                        Call pfss_KanriKey_Check()

                        ' The same management-key gate as group button 1: only ButtonResult 1 lets
                        ' a 作成中 row continue.
                        If FMZ_0012.Instance.ButtonResult <> 1 Then         '実行ボタン以外が押されたら
                            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
                            Exit Sub
                        End If
                    End If
                End If

                ' The same pffs_Post_HTBL(11, vgs_FileNO, 0) call is made by group button 1 and by
                ' the timer before each one shows FM_KYM02.
                Call pffs_Post_HTBL(11, vgs_FileNO, 0)
                Me.Enabled = False
                odbg_ichiran_KYM1.Enabled = False
                ' FM_KYM02 is enabled before it is shown because the list form stays disabled and
                ' hidden; Show does not wait, so this handler returns at once.
                FM_KYM02.Enabled = True
                Me.Hide()
                FM_KYM02.Show()
            End If
        End If
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '################################################################
    '戻り値：なし
    '機能  ：再利用
    '注意事項：なし
    '################################################################
    Private Sub otim_Sairi_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otim_Sairi.Tick

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' The timer is switched off first, so the reuse path runs once per double-click even if
        ' the check below fails.
        otim_Sairi.Enabled = False

        '再利用チェック
        If pffs_ChkSairiyou() = False Then
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        Call pffs_Post_HTBL(11, vgs_FileNO, 0)

        '他の処理を受け付ける
        Application.DoEvents()

        ' The form and grid are disabled and hidden only after the post and DoEvents, in the same
        ' order as the double-click path.
        Me.Enabled = False
        odbg_ichiran_KYM1.Enabled = False

        Me.Hide()
        FM_KYM02.Show()
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '*************************************
    '   ファイル一覧にてマウスはじめてクリック時に行選択
    '   
    '2007/10/22.ここから
    Private Sub odbg_ichiran_KYM1_CellMouseDown(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_ichiran_KYM1.CellMouseDown

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' A left button press keeps the grid's own handling. A right button press on a data row
        ' selects that row, so the right-clicked row becomes the selected row; the header row
        ' (index below 0) and other buttons are ignored.
        Select Case e.Button
            Case MouseButtons.Left
            Case MouseButtons.Right
                If Not e.RowIndex < 0 Then odbg_ichiran_KYM1.Rows(e.RowIndex).Selected = True
            Case Else
        End Select
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '2007/10/22.ここまで
End Class
