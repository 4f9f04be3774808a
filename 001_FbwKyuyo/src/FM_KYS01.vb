' Runs a dialog that edits the header row of a salary or bonus transfer file in 振込ＨＴTBL (種別コード 11
' or 12). When vgs_NewHeaderFlag is 2, it instead creates a new header and merges into it the
' detail rows of the files selected in FM_KYM01's grid. Header data moves from the recordset into
' the shared vgu_Com_K fields (pnss_KinyuToWork), then onto the controls (pnss_DispData), and back
' into the recordset on save (pnss_Entry). Every toolbar button funnels into
' ocsc_ToolButton_Click, and each save runs pnss_EntryCheck first. Closes made from code set
' meCloseBtn before calling Close, so FormClosing lets them through.
Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.Controls
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
''' <summary>
''' 第一階層：出金口座情報画面(詳細）
''' </summary>
''' <remarks></remarks>
Friend Class FM_KYS01
    Inherits PCBank.FBWCommon.BaseForm
#Region " 変数定義 "
    'SQL文
    Dim vms_SQL_Head As String

    'in_ ⇒ 引数
    'vrs_ ⇒ 戻り値
    '各入力引数の戻りに使用する

    'rs＝レコードセットの略
    Dim vmo_RS_Head As New Recordset

    Dim vms_ChangeFlag As Boolean 'データ変更されているか
    Dim vms_ToolButtonIndex As Integer

    '結合ボタン押下状態(True:押下済、False:未押下)
    Dim ButtonStatus As Boolean

    '結合タイトル
    Dim olbl_MergeTitle(2) As ftrLabel
    'ボタン配列
    Dim ocsc_ToolButton(7) As Button

    'CLOSEボタンが押された場合にTrueになる(四角の閉じるボタンをユーザークリックした時の対策)
    Dim meCloseBtn As Boolean
#End Region

#Region "<表示>"
    ''' <summary>
    ''' Entry point for merge mode: it builds the combined totals first and only then shows the form
    ''' modally. The result is ButtonStatus, which only pnss_Entry sets to True, after its save and
    ''' merge. If pnss_Sum fails, the form is closed without being shown and False is returned.
    ''' </summary>
    Function pffs_KYS11Popup() As Boolean
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        If pnss_Sum() = False Then
            pffs_KYS11Popup = False
            ' meCloseBtn must be set before Close; otherwise FormClosing would show the exit
            ' prompt and cancel the close.
            meCloseBtn = True
            Me.Close()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If
        ' Blocks until the form closes, so ButtonStatus is read only after the user has finished.
        Me.ShowDialog()
        pffs_KYS11Popup = ButtonStatus
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    ''' <summary>
    ''' Puts the current header row and the vgu_Com_K values onto the controls. It relies on
    ''' GridRequery having opened vmo_RS_Head and run pnss_KinyuToWork and pnss_KaisyaCdLoad just
    ''' before. The bank, branch, account and name labels come from vgu_Com_K rather than from the
    ''' recordset, and the company-code match at the end needs the combo already filled.
    ''' </summary>
    Private Sub pnss_DispData()
        '===============================================================================
        '処 理 名　：　"初期表示定義処理"
        '処理説明　：　出金口座情報データを表示画面に表示する
        '入力引数　：　なし
        '出力引数　：　なし
        '===============================================================================
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        'ファイル内容
        If IsDBNull(vmo_RS_Head.Fields("ファイル内容").Value) Then
            otxt_FileJoho.Text = ""
        Else
            otxt_FileJoho.Text = CStr(vmo_RS_Head.Fields("ファイル内容").Value)
        End If

        '種別コード
        If vmo_RS_Head.Fields("種別コード").Value = "11" Then
            ' Index 0 is the first item added in Load (給与), so 種別コード "11" selects it and any other
            ' code selects the second item. This mirrors the 0→11, else→12 mapping that pnss_Entry
            ' writes back.
            ocbo_shubetu.SelectedIndex = 0
        Else
            ocbo_shubetu.SelectedIndex = 1
        End If

        '作成者
        If IsDBNull(vmo_RS_Head.Fields("作成者").Value) Then
            otxt_Sakuseisya.Text = ""
        Else
            otxt_Sakuseisya.Text = CStr(vmo_RS_Head.Fields("作成者").Value)
        End If

        '作成日
        'Month
        olbl_Month.Text = Month(CDate(vmo_RS_Head.Fields("作成日").Value))
        'Day
        olbl_Day.Text = DateAndTime.Day(CDate(vmo_RS_Head.Fields("作成日").Value))

        '仕向銀行名
        olbl_Bank.Text = IIf(vgu_Com_K.vgs_BankNmKanji = "", vgu_Com_K.vgs_BankNmKana, vgu_Com_K.vgs_BankNmKanji)
        '仕向銀行コード
        olbl_Bankcode.Text = vgu_Com_K.vgs_BankCd
        '仕向支店名
        olbl_Branch.Text = IIf(vgu_Com_K.vgs_SitenNmKanji = "", vgu_Com_K.vgs_SitenNmKana, vgu_Com_K.vgs_SitenNmKanji)
        '仕向支店コード
        olbl_Branchcode.Text = vgu_Com_K.vgs_SitenCd
        '科目
        olbl_Kamoku.Text = vgu_Com_K.vgs_kamokuNaiyo
        '口座番号
        olbl_Kouza_no.Text = VB6.Format(vgu_Com_K.vgs_KouzaNo, "#0")
        '依頼人名
        olbl_irainin.Text = IIf(vgu_Com_K.vgs_KouzaNmKanji = "", vgu_Com_K.vgs_KouzaNmKana, vgu_Com_K.vgs_KouzaNmKanji)

        '依頼人コード
        ocbo_KaishaCode.Text = CStr(vmo_RS_Head.Fields("依頼人コード").Value)

        '取組日
        '取組月
        otxt_Month.Text = Month(CDate(vmo_RS_Head.Fields("取組日").Value))
        '取組日
        otxt_Day.Text = DateAndTime.Day(CDate(vmo_RS_Head.Fields("取組日").Value))

        pnss_DispDataSub()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Selects the combo item whose text equals the current text, leaves the selection as it is
    ''' when nothing matches, and then refreshes the memo label.
    ''' </summary>
    Private Sub pnss_DispDataSub()
        ''***************************************************************************************
        ''機能          :会社コード情報を表示する
        ''返り値        :なし
        ''機能説明      :会社コード情報を表示する
        ''備考          :
        ''***************************************************************************************
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vls_Sub As Integer
        '会社コードコンボボックス初期化
        For vls_Sub = 0 To ocbo_KaishaCode.Items.Count - 1
            ' Items are compared by text through their index. The loop stops at the first exact
            ' match, so duplicate company codes resolve to the earliest one.
            If VB6.GetItemString(ocbo_KaishaCode, vls_Sub) = ocbo_KaishaCode.Text Then
                ocbo_KaishaCode.SelectedIndex = vls_Sub
                Exit For
            End If
        Next
        ' Calling the handler directly refreshes the memo label even when the selection did not
        ' change and SelectedIndexChanged was not raised.
        ocbo_KaishaCode_SelectedIndexChanged(ocbo_KaishaCode, New System.EventArgs())

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

#End Region

#Region "<入力チェック>"
    '''*****************************************************************************
    '''関 数 名　：　"pnss_EntryCheck"
    '''処理説明　：　入力された内容をチェックする。
    '''引　　数　：　なし
    '''戻 り 値　：　True  ： 入力チェック　ＯＫ
    '''            False ： 入力チェック　ＮＧ
    '''*****************************************************************************
    Private Function pnss_EntryCheck() As Boolean
        ''===============================================================================
        ''処 理 名　：　"入力チェック処理"
        ''処理説明　：　フォームに入力されたデータが正しいかチェックする。
        ''入力引数　：　なし
        ''出力引数　：　なし
        ''備　　　考：　入力された内容をチェックする。
        ''===============================================================================
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vls_Kaishacode As String
        Dim MSGNo As Short   'ﾒｯｾｰｼﾞ番号

        ' The result starts as False, so every early Exit Function reports failure. Each failing
        ' check shows its message and moves focus either to the offending control or, for values
        ' that come from the chosen account, to the account-list button. Checking stops at the
        ' first problem found.
        pnss_EntryCheck = False

        '"ファイル内容"
        'Check：最大文字数
        If AnsiUtils.AnsiLenB(otxt_FileJoho.Text) > otxt_FileJoho.MaxLength Then
            ' AnsiLenB counts bytes, with a full-width character counting as two, and compares the
            ' total with MaxLength. With a MaxLength of 20, ten full-width characters (20 bytes)
            ' pass and eleven (22 bytes) fail.
            MSGNo = 7064 ' 全角１０文字、半角２０文字が限界
            pfss_ErrMsg(MSGNo)
            otxt_FileJoho.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If
        'Check：入力有無はチェックしない。
        '"作成者"
        'Check：最大文字数
        If AnsiUtils.AnsiLenB(otxt_Sakuseisya.Text) > otxt_Sakuseisya.MaxLength Then
            MSGNo = 7064 ' 全角１０文字、半角２０文字が限界
            pfss_ErrMsg(MSGNo)
            otxt_Sakuseisya.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If
        '"種別コード"
        'Check：入力有無
        If ocbo_shubetu.SelectedIndex < 0 Then
            MSGNo = 7078 ' txtコード.textが"".{0}を入力して下さい"
            pfss_ErrMsg(MSGNo)
            ocbo_shubetu.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '"仕向銀行コード"
        'Check：入力有無
        If olbl_Bankcode.Text = "" Then
            ' The bank-code label is filled only from vgu_Com_K and is cleared in Load, so an
            ' empty label means no account has been chosen yet.
            MSGNo = 7081 '該当データがありません
            pfss_ErrMsg(MSGNo)
            ocmd_Kouza.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        'センター確認コード
        If Trim(vgu_Com_K.vgs_TohoKakuninCd & "") = "" Then
            ' Appending "" turns Nothing into an empty string before Trim, so a missing
            ' 当方センター確認コード and a blank one fail the same way.
            MSGNo = 7081 '該当データがありません
            pfss_ErrMsg(MSGNo)
            ocmd_Kouza.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '"預金種目"
        'Check：入力チェック
        If vgu_Com_K.vgs_KamokuCd = 1 Or vgu_Com_K.vgs_KamokuCd = 2 Or vgu_Com_K.vgs_KamokuCd = 9 Then
        Else
            ' Only deposit-type codes 1, 2 and 9 pass; the empty Then branch is the accepted case,
            ' and every other code reaches this message.
            MSGNo = 7084 '預金種目（正しい値を入力して下さい。）
            pfss_ErrMsg(MSGNo)
            ocmd_Kouza.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '"依頼人コード"
        'Check：コードは数字　かつ　１０桁入力
        If pffs_ChkOnlyNumber(ocbo_KaishaCode.Text) = True Then
            ' The numeric check runs first. Inside it, the code must be exactly 10 characters
            ' long, so "123456789" is rejected and "0123456789" passes. A full-width string is
            ' rejected as well.
            vls_Kaishacode = ocbo_KaishaCode.Text
            If ocbo_KaishaCode.Text = "" Then
                MSGNo = 7078
                pfss_ErrMsg(MSGNo) ' txtコード.textが"".{0}を入力して下さい"
            End If
            If Len(vls_Kaishacode) <> 10 Then
                MSGNo = 7113 '頭に0を付けて10桁で入力して下さい
                pfss_ErrMsg(MSGNo)
                ocbo_KaishaCode.Focus()
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
            End If
            ocbo_KaishaCode.Text = vls_Kaishacode
            If JString1.IsZenkaku(vls_Kaishacode) = True Then
                MSGNo = 7113 '"半角数字で入力してください。"
                pfss_ErrMsg(MSGNo)
                ocbo_KaishaCode.Focus()
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
            End If
        Else
            MSGNo = 7113 '半角数字10桁で入力して下さい
            pfss_ErrMsg(MSGNo)
            ocbo_KaishaCode.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '"振込日"
        'Check：2月31日などのありえない日付はエラーへ
        If otxt_Month.Text <> "" Then
            '月が全角ならエラー
            If JString1.IsZenkaku(otxt_Month.Text) = True Then
                MSGNo = 7077  '"半角数字で入力してください。"
                pfss_ErrMsg(MSGNo)
                otxt_Month.Focus()
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
            End If
        End If
        If otxt_Month.Text = "" Then
            MSGNo = 7078 ' txtコード.textが"".{0}を入力して下さい"
            pfss_ErrMsg(MSGNo)
            otxt_Month.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If
        If otxt_Day.Text <> "" Then
            '日が全角ならエラー 
            If JString1.IsZenkaku(otxt_Day.Text) = True Then
                MSGNo = 7077  '"半角数字で入力してください。"
                pfss_ErrMsg(MSGNo)
                otxt_Day.Focus()
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
            End If
        End If
        If otxt_Day.Text = "" Then
            MSGNo = 7078 ' txtコード.textが"".{0}を入力して下さい"
            pfss_ErrMsg(MSGNo)
            otxt_Day.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If
        ' The date is checked against the current year, so a month of 2 with a day of 30 fails
        ' IsDate. pnss_Entry later uses otxt_Year instead, which holds the current year unless the
        ' calendar set it afterwards.
        If IsDate(CStr(Year(Today)) & "/" & otxt_Month.Text & "/" & otxt_Day.Text) = False Then
            MSGNo = 7113 '"半角数字で入力してください。"
            pfss_ErrMsg(MSGNo)
            otxt_Month.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        ' Return Trueをセット(入力チェックＯＫ)
        pnss_EntryCheck = True

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    ''' <summary>
    ''' Copies the current header row into the shared vgu_Com_K fields, the same fields that the
    ''' account list, the labels and pnss_Entry read. Appending "" turns DBNull columns into empty
    ''' strings, so the later empty-string tests work.
    ''' </summary>
    Private Sub pnss_KinyuToWork()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        vgu_Com_K.vgs_BankCd = vmo_RS_Head.Fields("仕向銀行コード").Value & ""
        vgu_Com_K.vgs_BankNmKanji = vmo_RS_Head.Fields("仕向銀行名漢字").Value & ""
        vgu_Com_K.vgs_BankNmKana = vmo_RS_Head.Fields("仕向銀行名カナ").Value & ""
        vgu_Com_K.vgs_SitenCd = vmo_RS_Head.Fields("仕向支店コード").Value & ""
        vgu_Com_K.vgs_SitenNmKanji = vmo_RS_Head.Fields("仕向支店名漢字").Value & ""
        vgu_Com_K.vgs_SitenNmKana = vmo_RS_Head.Fields("仕向支店名カナ").Value & ""
        vgu_Com_K.vgs_KamokuCd = CInt(vmo_RS_Head.Fields("預金種目").Value)
        ' Padding with ten zeros makes 1234567 into "0001234567", so Mid(...,4,7) elsewhere yields
        ' the last seven digits, "1234567".
        vgu_Com_K.vgs_KouzaNo = VB6.Format(vmo_RS_Head.Fields("口座番号").Value, "0000000000")
        vgu_Com_K.vgs_KouzaNmKanji = vmo_RS_Head.Fields("依頼人名漢字").Value & ""
        vgu_Com_K.vgs_KouzaNmKana = vmo_RS_Head.Fields("依頼人名カナ").Value & ""
        vgu_Com_K.vgs_BankKakuninCd = vmo_RS_Head.Fields("銀行センター確認コード").Value & ""
        vgu_Com_K.vgs_kamokuNaiyo = vmo_RS_Head.Fields("内容").Value & ""
        vgu_Com_K.vgs_TohoKakuninCd = vmo_RS_Head.Fields("当方センター確認コード").Value & ""

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Runs both when the form is shown and when it is hidden; GridRequery returns at once in the
    ''' hidden case.
    ''' </summary>
    Private Sub FM_KYS01_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        GridRequery()

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Reloads the header for KY_Common.vgs_FileNO when the form becomes visible. otxt_CallStatus
    ''' works as a one-shot skip flag: code returning from the account list or the calendar sets it
    ''' to 1, so the next call only resets it to 0 instead of reloading over what was just entered.
    ''' </summary>
    Private Sub GridRequery()
        ''*************************************************************************************
        ''機能          ：フォームの更新及び表示
        ''返り値        ：無し
        ''機能説明      ：新規でレコードを追加した場合、新規レコード内容の初期表示を行なう
        ''備考          ：
        ''*************************************************************************************
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        If Me.Visible = False Then
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        If otxt_CallStatus.Text = 0 Then
            ' Only flag values 0 and 2 load an existing header; value 1 keeps the blank fields set
            ' up in Load.
            If KY_Common.vgs_NewHeaderFlag = 0 Or KY_Common.vgs_NewHeaderFlag = 2 Then
                Dim rs As New Recordset
                ' The table name plus a Where clause opens the matching header, which is then
                ' edited in place through the recordset.
                rs = cdz_Common.vgo_DB.Execute("振込ＨＴTBL Where (((振込HTTBL.ファイル識別番号) = " & KY_Common.vgs_FileNO & ") And ((振込HTTBL.種別コード) = 11 Or (振込HTTBL.種別コード) = 12))")
                '連続修正の場合、アップデートしない
                If KY_Common.vgs_NewHeaderFlag <> 2 Then
                    ' A header in state 2 or 4 is returned to state 1 with a fresh 作成日; headers in
                    ' any other state are not touched.
                    If rs.Fields("処理状態").Value = 2 Or rs.Fields("処理状態").Value = 4 Then
                        'レコードが存在する場合はUpdate
                        rs.Fields("処理状態").Value = 1
                        rs.Fields("作成日").Value = Now()
                        rs.Update()
                    End If
                End If
                rs.Close()
                'レコードセットオブジェクトを生成
                vms_SQL_Head = "SELECT DISTINCTROW "
                vms_SQL_Head = vms_SQL_Head & "CS預金種目.内容, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.ファイル識別番号, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.種別名, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.ファイル内容, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.作成者, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.作成日, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.銀行センター確認コード, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.処理状態, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.種別コード, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.依頼人コード, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.依頼人名漢字, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.依頼人名カナ, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.取組日, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.仕向銀行コード, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.仕向銀行名漢字, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.仕向銀行名カナ, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.仕向支店コード, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.仕向支店名漢字, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.仕向支店名カナ, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.預金種目, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.口座番号, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.データ送信件数, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.データ合計件数, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.合計金額, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.振込手数料合計, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.ソート順, "
                vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.当方センター確認コード "
                vms_SQL_Head = vms_SQL_Head & "FROM CS預金種目 "
                vms_SQL_Head = vms_SQL_Head & "INNER JOIN 振込ＨＴTBL "
                vms_SQL_Head = vms_SQL_Head & "            ON CS預金種目.コード = 振込ＨＴTBL.預金種目 "
                vms_SQL_Head = vms_SQL_Head & "Where (((振込HTTBL.ファイル識別番号) = " & KY_Common.vgs_FileNO & ") "
                vms_SQL_Head = vms_SQL_Head & "                And ((振込HTTBL.種別コード) = 11 "
                vms_SQL_Head = vms_SQL_Head & "                    Or (振込HTTBL.種別コード) = 12)) "
                vms_SQL_Head = vms_SQL_Head & "ORDER BY 振込ＨＴTBL.作成日 DESC;"

                vmo_RS_Head = cdz_Common.vgo_DB.Execute(vms_SQL_Head)
                ' The order of these calls matters. pnss_KinyuToWork fills vgu_Com_K;
                ' pnss_KaisyaCdLoad uses those values to fill the company-code combo;
                ' pnss_DispData then shows everything and matches the stored 依頼人コード against the
                ' combo items.
                pnss_KinyuToWork()
                ' Mid(...,4,7) takes the last seven digits of the ten-digit account number, which
                ' matches the Right([口座番号],7) comparison in the query.
                pnss_KaisyaCdLoad(vgu_Com_K.vgs_BankCd, vgu_Com_K.vgs_SitenCd, vgu_Com_K.vgs_KamokuCd, Mid(vgu_Com_K.vgs_KouzaNo, 4, 7))
                pnss_DispData()

            End If
            otxt_FileJoho.Focus()
            ' The flag is cleared after display because filling the controls raises their change
            ' handlers, which would otherwise leave the form marked as edited.
            vms_ChangeFlag = False
            '連続修正の場合、種別は修正不可
            If KY_Common.vgs_NewHeaderFlag <> 2 Then
                ocbo_shubetu.Enabled = True
            End If
        Else
            ' The skipped reload uses up the flag, so the next visibility change reloads normally.
            otxt_CallStatus.Text = 0
        End If

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

#End Region

    ''*************************************************************************************
    ''機能          ：Deactivateハンドル
    ''返り値        ：無し
    ''備考          ：
    ''*************************************************************************************
    Private Sub FM_KYS01_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Deactivate
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

#Region "<初期処理>"
    ''*************************************************************************************
    ''機能          ：FormLoadハンドル
    ''返り値        ：無し
    ''機能説明      ：フォームの初期化処理
    ''***************************************************************************************
    Sub FM_KYS01_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Blanks every input and fills the 種別 combo with 給与 then 賞与, the index order that
        ' pnss_DispData and pnss_Entry rely on. When vgs_NewHeaderFlag is 2, it also retitles the
        ' form and repurposes the toolbar for merging.
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' The arrays give index-based access to the designer controls. ocsc_ToolButton_Click and
        ' pnss_Goukei_Enablid reach the buttons only through ocsc_ToolButton, so it must be filled
        ' before any button is used.
        olbl_MergeTitle(0) = olbl_MergeTitle_0
        olbl_MergeTitle(1) = olbl_MergeTitle_1

        ocsc_ToolButton(0) = ocsc_ToolButton_0
        ocsc_ToolButton(1) = ocsc_ToolButton_1
        ocsc_ToolButton(2) = ocsc_ToolButton_2
        ocsc_ToolButton(3) = ocsc_ToolButton_3
        ocsc_ToolButton(4) = ocsc_ToolButton_4
        ocsc_ToolButton(5) = ocsc_ToolButton_5
        ocsc_ToolButton(6) = ocsc_ToolButton_6

        Call pfss_Centering(Me)

        ' フォーム初期定義
        vms_ToolButtonIndex = 999

        '連続修正の場合、メニューバーとタイトルバーを変更
        If vgs_NewHeaderFlag = 2 Then
            Me.Text = "給与・賞与振込：出金口座情報（ファイル結合）"
            Label1.Text = "出金口座情報（ファイル結合）"
            ' Converting to twips and back lets the move be written in twips: the label is raised
            ' by 500 twips and its width set to 5115 twips.
            Label1.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Label1.Top) - 500)
            Label1.Width = VB6.TwipsToPixelsX(5115)

            olbl_MergeTitle(0).Visible = True
            olbl_MergeTitle(1).Visible = True

            ocsc_ToolButton(2).Visible = True

            ' In merge mode the first three buttons take the images of buttons 4 to 6 and act as
            ' 実行, キャンセル and 合計情報. ocsc_ToolButton_Click remaps their indexes to match: 0 to 1, 1
            ' to 4, and 2 to 0.
            VB6.SetDefault(ocsc_ToolButton(0), True)
            ocsc_ToolButton(0).Image = ocsc_ToolButton(4).Image
            ocsc_ToolButton(1).Image = ocsc_ToolButton(5).Image
            ocsc_ToolButton(2).Image = ocsc_ToolButton(6).Image

            Me.ToolTip1.SetToolTip(ocsc_ToolButton(0), "実行")
            Me.ToolTip1.SetToolTip(ocsc_ToolButton(1), "キャンセル")
            Me.ToolTip1.SetToolTip(ocsc_ToolButton(2), "合計情報")

            ' Centres the merge message in the client area: top equals half the client height
            ' minus half the control height. For example, a 6000-twip client and a 1500-twip
            ' control give a top of 3000 − 750 = 2250.
            opic_MergeMsg.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.ClientRectangle.Height) / 2 - VB6.PixelsToTwipsY(opic_MergeMsg.Height) / 2)
            opic_MergeMsg.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width) / 2 - VB6.PixelsToTwipsX(opic_MergeMsg.Width) / 2)

            ' The summary box is centred with the same arithmetic, using its own size.
            otxt_sum.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.ClientRectangle.Height) / 2 - VB6.PixelsToTwipsY(otxt_sum.Height) / 2)
            otxt_sum.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width) / 2 - VB6.PixelsToTwipsX(otxt_sum.Width) / 2)
        End If
        Me.ocbo_shubetu.Items.Clear()
        Me.ocbo_shubetu.Items.Add("給与")
        Me.ocbo_shubetu.Items.Add("賞与")

        ' "0" means the GridRequery that runs when the form becomes visible performs a full load.
        Me.otxt_CallStatus.Text = "0"

        Me.otxt_FileJoho.Text = ""
        Me.ocbo_shubetu.SelectedIndex = 0
        '作成者TextBoxを初期化
        Me.otxt_Sakuseisya.Text = ""
        'Month
        Me.olbl_Month.Text = Month(Now)
        'Day
        Me.olbl_Day.Text = DateAndTime.Day(Now)

        Me.olbl_Bank.Text = ""
        Me.olbl_Bankcode.Text = ""
        Me.olbl_Branch.Text = ""
        Me.olbl_Branchcode.Text = ""
        Me.olbl_Kamoku.Text = ""
        Me.olbl_Kouza_no.Text = ""
        Me.olbl_irainin.Text = ""

        Me.ocbo_KaishaCode.Items.Clear()
        Me.ocbo_KaishaCode.Text = ""
        Me.otxt_Month.Text = ""
        Me.otxt_Day.Text = ""
        Me.olbl_Memo.Text = ""

        '四角の閉じるボタンをユーザークリックした時の対策
        meCloseBtn = False

        '口座一覧の更新フラグ
        KY_Common.vgs_SyukkinKozaRequeryFlg = False

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Refills the company-code combo with every 会社コード registered for the account identified by
    ''' bank, branch, deposit type and last seven account digits. Each row's 口座登録番号 is stored as the
    ''' item data so pnss_MemoGet can look up the memo later. String criteria have single quotes
    ''' doubled; the deposit type is written unquoted as a number.
    ''' </summary>
    Private Sub pnss_KaisyaCdLoad(ByRef vrs_BankCD As String, ByRef vrs_BranchCD As String, ByRef vrs_Kamoku As Integer, ByRef vrs_KouzaNo As String)
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim ido_DB As New Database
        Dim rs As New Recordset
        Dim vls_SQL_Head As String

        vls_SQL_Head = "SELECT DISTINCTROW "
        vls_SQL_Head = vls_SQL_Head & "口座名義TBL.口座登録番号, "
        vls_SQL_Head = vls_SQL_Head & "口座名義TBL.銀行コード, "
        vls_SQL_Head = vls_SQL_Head & "口座名義TBL.銀行名漢字, "
        vls_SQL_Head = vls_SQL_Head & "口座名義TBL.銀行名カナ, "
        vls_SQL_Head = vls_SQL_Head & "口座名義TBL.支店コード, "
        vls_SQL_Head = vls_SQL_Head & "口座名義TBL.支店名漢字, "
        vls_SQL_Head = vls_SQL_Head & "口座名義TBL.支店名カナ, "
        vls_SQL_Head = vls_SQL_Head & "口座名義TBL.科目コード, "
        vls_SQL_Head = vls_SQL_Head & "Right([口座番号],7) AS 口座番号１, "
        vls_SQL_Head = vls_SQL_Head & "口座名義TBL.口座名漢字, "
        vls_SQL_Head = vls_SQL_Head & "口座名義TBL.口座名カナ, "
        vls_SQL_Head = vls_SQL_Head & "口座名義TBL.銀行センター確認コード, "
        vls_SQL_Head = vls_SQL_Head & "会社コードTBL.会社コード, "
        vls_SQL_Head = vls_SQL_Head & "会社コードTBL.メモ情報  "
        vls_SQL_Head = vls_SQL_Head & "FROM 口座名義TBL "
        vls_SQL_Head = vls_SQL_Head & "INNER JOIN 会社コードTBL "
        vls_SQL_Head = vls_SQL_Head & "ON 口座名義TBL.口座登録番号 = 会社コードTBL.口座登録番号 "
        vls_SQL_Head = vls_SQL_Head & "WHERE (((口座名義TBL.銀行コード)= '" & Replace(vrs_BankCD, "'", "''") & "') "
        vls_SQL_Head = vls_SQL_Head & "AND ((口座名義TBL.支店コード)='" & Replace(vrs_BranchCD, "'", "''") & "') "
        vls_SQL_Head = vls_SQL_Head & "AND ((口座名義TBL.科目コード)= " & vrs_Kamoku & ") "
        vls_SQL_Head = vls_SQL_Head & "AND ((Right([口座番号],7))= '" & Replace(vrs_KouzaNo, "'", "''") & "'));"

        rs = cdz_Common.vgo_DB.Execute(vls_SQL_Head)
        Me.ocbo_KaishaCode.Items.Clear()
        ' With no matching codes, the combo gets a single blank item and an empty text, so the
        ' combo always ends up with at least one item.
        If rs.RecordCount = 0 Then
            '2014/02/06 --- ADD STRART
            Me.ocbo_KaishaCode.Text = ""
            Me.ocbo_KaishaCode.Items.Add(Me.ocbo_KaishaCode.Text)
            '2014/02/06 --- ADD END
            rs.Close()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        ' row_cnt is the position of the item just added. SetItemData addresses items by position,
        ' and the list starts empty, so the two stay aligned.
        Dim row_cnt As Integer = 0
        Do Until rs.EOF
            Me.ocbo_KaishaCode.Items.Add(rs.Fields("会社コード").Value)
            VB6.SetItemData(ocbo_KaishaCode, row_cnt, CInt(rs.Fields("口座登録番号").Value))
            row_cnt = row_cnt + 1
            rs.MoveNext()
        Loop
        rs.Close()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region " FormClose時の処理 "
    ''*****************************************************************************
    '' 関 数 名  ： "FormClose"
    '' 処理機能  ： 閉じるボタンがクリックされた場合の処理
    '' 返り値    ： なし
    '':              終了して良い場合はCancel=Falseで処理終了
    ''              終了しない場合はCancel=True
    ''*****************************************************************************
    Private Sub FM_KYS01_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Cancels a user-initiated close, showing pfss_UnloadMSG instead, unless meCloseBtn or
        ' KY_Common.closeBtn is already set. Closes from code set meCloseBtn first and therefore
        ' pass straight through.
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Cancel starts from the incoming value, so a cancel already requested elsewhere is kept.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        '閉じるボタンがクリックされた場合
        If meCloseBtn = False AndAlso KY_Common.closeBtn = False AndAlso UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
            ' メッセージBOXの「終了しますか？」を表示する
            Call pfss_UnloadMSG()
            Cancel = True   'Cancel をTrueとするとFormClosingイベントはキャンセルされ、
            'フォームは閉じられない
        End If
        eventArgs.Cancel = Cancel

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region " 会社コードコンボボックス選択処理(変更処理) "
    ''*****************************************************************************
    '' 処理機能  ： 会社コードコンボボックスの選択処理
    '' 返り値    ： なし
    ''****************************************************************************
    Private Sub ocbo_KaishaCode_TextChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles ocbo_KaishaCode.TextChanged
        ' Typing marks the form as changed and clears the memo, because the memo belongs to a
        ' selected item rather than to free text.
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        vms_ChangeFlag = True
        olbl_Memo.Text = ""

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocbo_KaishaCode_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles ocbo_KaishaCode.SelectedIndexChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        vms_ChangeFlag = True
        ' -1 means no item is selected, so there is no 口座登録番号 to look up and the memo is left
        ' blank.
        If ocbo_KaishaCode.SelectedIndex = -1 Then
            olbl_Memo.Text = ""
        Else
            ' The item data set in pnss_KaisyaCdLoad supplies the 口座登録番号, and it is passed
            ' together with the code text to find the memo.
            olbl_Memo.Text = pnfs_MemoGet(VB6.GetItemData(ocbo_KaishaCode,
                ocbo_KaishaCode.SelectedIndex),
                (Me.ocbo_KaishaCode.Text))
        End If

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocbo_KaishaCode_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles ocbo_KaishaCode.Enter
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Selecting the first 10 characters, the length of a company code, lets a newly typed code
        ' replace the old one.
        ocbo_KaishaCode.SelectionStart = 0
        ocbo_KaishaCode.SelectionLength = 10

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region " 種別コンボボックス選択処理(変更処理) "
    ''*****************************************************************************
    '' 処理機能  ： 種別コンボボックスの選択処理
    '' 返り値    ： なし
    ''****************************************************************************
    Private Sub ocbo_shubetu_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles ocbo_shubetu.SelectedIndexChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Marks the form as changed, so the cancel path will ask whether to save.
        vms_ChangeFlag = True

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region " 口座一覧ボタン押下処理 "

    ''' <summary>
    ''' Opens the account list modally, then copies the chosen account from vgu_Com_K onto the
    ''' labels and reloads the company codes. Setting otxt_CallStatus to 1 first makes the
    ''' GridRequery call after the dialog only reset the flag, so the header is not reloaded over
    ''' the choice.
    ''' </summary>
    Private Sub ocmd_Kouza_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Kouza.Click
        ''*****************************************************************************
        '' 機能          ：出金口座情報の口座一覧ボタンを押した時の処理
        '' 返り値        ：なし
        '' 機能説明      ：出金口座情報の口座一覧ボタンを押した時の処理
        '' 備考          ：
        ''*****************************************************************************
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '出金口座情報の呼び出し処理
        otxt_CallStatus.Text = 1
        My.Forms.FMZ_0003.ShowDialog()

        Call GridRequery()

        '口座を選択した場合
        If KY_Common.vgs_Kouza_Flg = 1 Then
            ' This branch runs only when KY_Common.vgs_Kouza_Flg is 1 after the dialog. The flag
            ' is reset to 0 below, so the next opening starts from 0.
            Me.olbl_Bank.Text = IIf(vgu_Com_K.vgs_BankNmKanji = "", vgu_Com_K.vgs_BankNmKana, vgu_Com_K.vgs_BankNmKanji)
            Me.olbl_Bankcode.Text = vgu_Com_K.vgs_BankCd
            Me.olbl_Branch.Text = IIf(vgu_Com_K.vgs_SitenNmKanji = "", vgu_Com_K.vgs_SitenNmKana, vgu_Com_K.vgs_SitenNmKanji)
            Me.olbl_Branchcode.Text = vgu_Com_K.vgs_SitenCd
            Me.olbl_Kamoku.Text = vgu_Com_K.vgs_kamokuNaiyo
            Me.olbl_Kouza_no.Text = VB6.Format(vgu_Com_K.vgs_KouzaNo, "#0")
            Me.olbl_irainin.Text = IIf(vgu_Com_K.vgs_KouzaNmKanji = "", vgu_Com_K.vgs_KouzaNmKana, vgu_Com_K.vgs_KouzaNmKanji)

            pnss_KaisyaCdLoad(vgu_Com_K.vgs_BankCd, vgu_Com_K.vgs_SitenCd, vgu_Com_K.vgs_KamokuCd, Mid(vgu_Com_K.vgs_KouzaNo, 4, 7))

            KY_Common.vgs_Kouza_Flg = 0
            '口座一覧が選択されたら先頭を選択
            If Me.ocbo_KaishaCode.Items.Count > 0 Then
                ' Selecting the first code raises SelectedIndexChanged, which fills the memo. When
                ' no codes matched, this selects the single blank item added by pnss_KaisyaCdLoad.
                Me.ocbo_KaishaCode.SelectedIndex = 0
            End If
        End If

        '会社コードにフォーカスセット
        Me.ocbo_KaishaCode.Focus()

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region " カレンダー表示 "
    ''' <summary>
    ''' Opens the calendar at today's date. Only when FMZ_0002.Instance.ButtonResult is 1 are the
    ''' picked month, day and year written into the text boxes.
    ''' </summary>
    Private Sub pnss_Calender()
        ''*****************************************************************************
        '' 処理機能  ： カレンダー表示処理
        '' 返り値    ： なし
        ''****************************************************************************
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vls_Year As String 'カレンダー表示時の年号
        Dim vls_month As String 'カレンダー表示時の月
        Dim vls_Day As String 'カレンダー表示時の日
        Dim vms_fechaent As Date

        vls_Year = CStr(Year(Today))
        vls_month = CStr(Month(Today))
        vls_Day = CStr(DateAndTime.Day(Today))

        vms_fechaent = pffs_Calendar(vls_Year, vls_month, vls_Day)
        If PCBank.FBWCommon.FMZ_0002.Instance.ButtonResult = 1 Then
            ' Month and day are written before the year because their TextChanged handlers reset
            ' otxt_Year to the current year; writing the year last keeps the picked year. "m" and
            ' "d" give values without leading zeros, such as 3 and 7.
            otxt_Month.Text = VB6.Format(vms_fechaent, "m")
            otxt_Day.Text = VB6.Format(vms_fechaent, "d")
            otxt_Year.Text = VB6.Format(vms_fechaent, "yyyy")
        End If

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region " メモ情報取得 "
    ''' <summary>
    ''' Returns the メモ情報 for a 口座登録番号 and 会社コード pair, or "" when no row matches or the column is
    ''' null. The registration number is inserted unquoted; the company code is quoted, with single
    ''' quotes doubled.
    ''' </summary>
    Private Function pnfs_MemoGet(ByRef vrs_TouRokuNo As String, ByRef vrs_KaisyaCode As String) As String
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim MemoInfo As String
        Dim ido_RS As New Recordset
        Dim vls_select As String
        MemoInfo = ""

        vls_select = " SELECT メモ情報"
        vls_select = vls_select & " FROM 会社コードTBL"
        vls_select = vls_select & " where 口座登録番号 = " & vrs_TouRokuNo
        vls_select = vls_select & " and 会社コード = '" & Replace(vrs_KaisyaCode, "'", "''") & "'"
        ido_RS = cdz_Common.vgo_DB.Execute(vls_select)

        If ido_RS.EOF = False Then
            MemoInfo = ido_RS.Fields("メモ情報").Value & ""
        End If
        ido_RS.Close()

        pnfs_MemoGet = MemoInfo

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function
#End Region

#Region " データの登録処理 "

    ''' <summary>
    ''' Writes the form into 振込ＨＴTBL and then closes the form. Flag values 1 and 2 add a new header
    ''' with zeroed totals; any other value overwrites the existing header for KY_Common.vgs_FileNO.
    ''' The account number is padded to ten digits and its last seven are stored, so "98765" becomes
    ''' "0098765". Empty texts are stored as Nothing. After the commit, flag 2 also merges the
    ''' selected files, and ButtonStatus and vgs_SyukkinKozaRequeryFlg are set.
    ''' </summary>
    Private Sub pnss_Entry()
        ''===============================================================================
        ''処 理 名　：　"出金口座情報登録処理"
        ''処理説明　：　出金口座情報登録処理
        ''入力引数　：　なし
        ''出力引数　：　なし
        ''備　　　考：　出金口座情報の登録を行う
        ''===============================================================================
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        If vgs_NewHeaderFlag = 1 Or vgs_NewHeaderFlag = 2 Then
            vmo_RS_Head = cdz_Common.vgo_DB.Execute("振込ＨＴTBL")
            vmo_RS_Head.AddNew()
        Else
            vmo_RS_Head = cdz_Common.vgo_DB.Execute("振込ＨＴTBL Where (((振込HTTBL.ファイル識別番号) = " & KY_Common.vgs_FileNO & ") And ((振込HTTBL.種別コード) = 11 Or (振込HTTBL.種別コード) = 12))")
        End If

        Try

            ' The transaction starts after the recordset is opened (and, for new headers, after
            ' AddNew). Any exception up to CommitTrans rolls back and is rethrown, so the merge
            ' and close below are skipped.
            cdz_Common.vgo_DB.BeginTrans()

            'ファイル内容
            If otxt_FileJoho.Text = "" Then
                ' Stored as Nothing rather than as an empty string.
                vmo_RS_Head.Fields("ファイル内容").Value = Nothing
            Else
                vmo_RS_Head.Fields("ファイル内容").Value = otxt_FileJoho.Text
            End If

            '種別コード
            '給与-11
            '賞与-12
            If ocbo_shubetu.SelectedIndex = 0 Then
                vmo_RS_Head.Fields("種別コード").Value = "11"
                vmo_RS_Head.Fields("種別名").Value = "給与振込"
            Else
                vmo_RS_Head.Fields("種別コード").Value = "12"
                vmo_RS_Head.Fields("種別名").Value = "賞与振込"
            End If

            '作成者
            If otxt_Sakuseisya.Text = "" Then
                vmo_RS_Head.Fields("作成者").Value = Nothing
            Else
                vmo_RS_Head.Fields("作成者").Value = otxt_Sakuseisya.Text
            End If

            '作成日
            vmo_RS_Head.Fields("作成日").Value = Now()

            '仕向銀行コード
            vmo_RS_Head.Fields("仕向銀行コード").Value = vgu_Com_K.vgs_BankCd
            '仕向銀行名漢字
            If vgu_Com_K.vgs_BankNmKanji = "" Then
                vmo_RS_Head.Fields("仕向銀行名漢字").Value = Nothing
            Else
                vmo_RS_Head.Fields("仕向銀行名漢字").Value = vgu_Com_K.vgs_BankNmKanji
            End If
            '仕向銀行名カナ
            If vgu_Com_K.vgs_BankNmKana = "" Then
                vmo_RS_Head.Fields("仕向銀行名カナ").Value = Nothing
            Else
                vmo_RS_Head.Fields("仕向銀行名カナ").Value = vgu_Com_K.vgs_BankNmKana
            End If

            '仕向支店コード
            vmo_RS_Head.Fields("仕向支店コード").Value = vgu_Com_K.vgs_SitenCd
            '仕向支店名漢字
            If vgu_Com_K.vgs_SitenNmKanji = "" Then
                vmo_RS_Head.Fields("仕向支店名漢字").Value = Nothing
            Else
                vmo_RS_Head.Fields("仕向支店名漢字").Value = vgu_Com_K.vgs_SitenNmKanji
            End If
            '仕向支店名カナ
            If vgu_Com_K.vgs_SitenNmKana = "" Then
                vmo_RS_Head.Fields("仕向支店名カナ").Value = Nothing
            Else
                vmo_RS_Head.Fields("仕向支店名カナ").Value = vgu_Com_K.vgs_SitenNmKana
            End If
            '預金種目
            vmo_RS_Head.Fields("預金種目").Value = vgu_Com_K.vgs_KamokuCd
            '口座番号
            vmo_RS_Head.Fields("口座番号").Value = Mid(vgu_Com_K.vgs_KouzaNo.PadLeft(10, "0"c), 4, 7)
            '依頼人名漢字
            If vgu_Com_K.vgs_KouzaNmKanji = "" Then
                vmo_RS_Head.Fields("依頼人名漢字").Value = Nothing
            Else
                vmo_RS_Head.Fields("依頼人名漢字").Value = vgu_Com_K.vgs_KouzaNmKanji
            End If
            '依頼人名カナ
            vmo_RS_Head.Fields("依頼人名カナ").Value = vgu_Com_K.vgs_KouzaNmKana
            '銀行センター確認コード
            vmo_RS_Head.Fields("銀行センター確認コード").Value = vgu_Com_K.vgs_BankKakuninCd
            '取組日
            vmo_RS_Head.Fields("取組日").Value = CDate(Me.otxt_Year.Text & "/" & Me.otxt_Month.Text & "/" & Me.otxt_Day.Text)

            '依頼人コード
            vmo_RS_Head.Fields("依頼人コード").Value = ocbo_KaishaCode.Text
            '処理状態(1:表示中)
            vmo_RS_Head.Fields("処理状態").Value = 1
            '当方センター確認コード
            vmo_RS_Head.Fields("当方センター確認コード").Value = vgu_Com_K.vgs_TohoKakuninCd

            If vgs_NewHeaderFlag = 1 Or vgs_NewHeaderFlag = 2 Then
                ' A new header starts with a zero sort order and zero totals. In merge mode,
                ' pnss_RecordMerge later passes this header to pfss_SumHeader.
                vmo_RS_Head.Fields("ソート順").Value = 0
                '合計項目初期化
                vmo_RS_Head.Fields("データ送信件数").Value = 0
                vmo_RS_Head.Fields("データ合計件数").Value = 0
                vmo_RS_Head.Fields("合計金額").Value = 0
                vmo_RS_Head.Fields("振込手数料合計").Value = 0
                vmo_RS_Head.Fields("伝票開区分").Value = 0
                vmo_RS_Head.Fields("データ区分１").Value = 1
                vmo_RS_Head.Fields("CD区分").Value = 0
                vmo_RS_Head.Fields("データ区分８").Value = 8
                vmo_RS_Head.Fields("支払合計金額").Value = 0
                vmo_RS_Head.Fields("先方負担手数料計").Value = 0
                vmo_RS_Head.Fields("当方負担手数料計").Value = 0


                vmo_RS_Head.Fields("識別表示").Value = 0
                vmo_RS_Head.Fields("依頼人明細識別").Value = 0
                vmo_RS_Head.Fields("転送状態").Value = 0
            End If

            '更新
            vmo_RS_Head.Update()

            If vgs_NewHeaderFlag = 1 Or vgs_NewHeaderFlag = 2 Then
                ' NewNo is read after Update, once the row exists, and before the commit.
                ' pnss_RecordMerge copies detail rows under this vgs_FileNO, so it must be set
                ' first.
                vgs_FileNO = vmo_RS_Head.NewNo
            End If

            '書き込み
            cdz_Common.vgo_DB.CommitTrans()

        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            ' The rollback undoes the header write before the exception is passed on to the
            ' caller.
            cdz_Common.vgo_DB.RollbackTrans()
            Throw ex
        End Try
        vmo_RS_Head.Close()

        '連続修正の場合、口座結合処理実施
        If vgs_NewHeaderFlag = 2 Then
            ' The merge runs only after the new header has been committed and its number stored in
            ' vgs_FileNO.
            pnss_RecordMerge()
        End If
        ButtonStatus = True

        opic_MergeMsg.Visible = False

        ' Load clears this flag, and only a completed save sets it again.
        vgs_SyukkinKozaRequeryFlg = True

        'キャンセル処理を実行
        meCloseBtn = True
        Me.Close()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region " ツールバーボタン押下処理 (ボタン配列) "

    ''' <summary>
    ''' 実行処理
    ''' </summary>
    ''' <param name="eventSender"></param>
    ''' <param name="eventArgs"></param>
    ''' <remarks></remarks>
    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Each button handler passes its fixed index to ocsc_ToolButton_Click, which does all
        ' remapping and dispatching.
        Dim Index As Integer = 0
        ocsc_ToolButton_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' キャンセル処理実行
    ''' </summary>
    ''' <param name="eventSender"></param>
    ''' <param name="eventArgs"></param>
    ''' <remarks></remarks>
    Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 1
        ocsc_ToolButton_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

    Private Sub ocsc_ToolButton_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ocsc_ToolButton_2.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 2
        ocsc_ToolButton_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' カレンダー起動
    ''' </summary>
    ''' <param name="eventSender"></param>
    ''' <param name="eventArgs"></param>
    ''' <remarks></remarks>
    Private Sub ocsc_ToolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_3.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 3
        ocsc_ToolButton_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_4.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 4
        ocsc_ToolButton_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_5.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 5
        ocsc_ToolButton_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_6.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 6
        ocsc_ToolButton_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Dispatches by button index. In merge mode the visible buttons are remapped first: 0 (実行)
    ''' runs case 1 to validate, save and merge; 1 (キャンセル) runs case 4 to close; 2 (合計情報) runs case
    ''' 0 to toggle the summary. vms_Index is ByRef, so the remap also changes the caller's local
    ''' variable. Indexes without a case, such as 2 outside merge mode, do nothing.
    ''' </summary>
    Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
        ''***************************************************************************************
        ''機能          :実行処理
        ''返り値        :なし
        ''機能説明      :実行処理
        ''備考          :
        ''***************************************************************************************
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        vms_ToolButtonIndex = 999
        '連続修正の場合、ボタンIndex再設定
        If vgs_NewHeaderFlag = 2 Then
            Select Case vms_Index
                Case 0 : vms_Index = 1
                Case 1 : vms_Index = 4
                Case 2 : vms_Index = 0
                Case Else : vms_Index = vms_Index
            End Select
        End If
        Select Case vms_Index
            Case Is = 0  '"実行"
                '連続修正の場合、合計情報表示
                If vgs_NewHeaderFlag = 2 Then
                    ' In merge mode case 0 only toggles the summary; saving happens through case
                    ' 1.
                    pnss_Goukei_Enablid()
                Else
                    ' Outside merge mode, 実行 validates and saves, and pnss_Entry closes the form
                    ' when the save succeeds.
                    If pnss_EntryCheck() Then
                        Call pnss_Entry()
                    End If
                End If

            Case Is = 1  '"キャンセル"
                '連続修正の場合、表示メッセージ変更
                If vgs_NewHeaderFlag = 2 Then
                    If pnss_EntryCheck() Then
                        ' The merge message is shown first, and DoEvents lets it paint before the
                        ' save and merge run on the UI thread.
                        opic_MergeMsg.Visible = True
                        Application.DoEvents()
                        Call pnss_Entry()
                    End If
                Else
                    'キャンセルボタンを押した場合、メッセージを出力
                    If vms_ChangeFlag = True Then
                        ' With unsaved changes the user chooses: Yes validates and saves, No
                        ' closes without saving, and Cancel leaves the form open.
                        Select Case MessageService.DispMsg(4107, "")
                            Case vbYes
                                If pnss_EntryCheck() Then
                                    Call pnss_Entry()
                                End If
                            Case vbNo
                                'キャンセル処理を実行
                                meCloseBtn = True
                                Me.Close()
                            Case vbCancel
                        End Select
                    Else
                        'キャンセル処理を実行
                        meCloseBtn = True
                        ' With no changes, cancel closes at once without a prompt.
                        Me.Close()
                    End If
                End If

            Case Is = 3  'カレンダー表示(非表示とする)
                Call pnss_Calender()
                ' Marks the next GridRequery as one to skip, so a visibility change does not
                ' reload the header over the picked date.
                otxt_CallStatus.Text = 1

                If vgs_NewHeaderFlag = 2 Then
                    ocsc_ToolButton(0).Focus()
                Else
                    ocsc_ToolButton(0).Focus()
                End If
            Case Is = 4  '"終了"
                'キャンセル処理を実行
                meCloseBtn = True
                Me.Close()
                FM_KYM01.otxt_CallStatus.Text = 1
        End Select

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' This routine and the similar label routines after it only set vms_ChangeFlag, which makes
    ''' the cancel path ask whether to save.
    ''' </summary>
    Private Sub olbl_Bank_Change()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        vms_ChangeFlag = True

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub olbl_bankcode_Change()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        vms_ChangeFlag = True

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub olbl_Branch_Change()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        vms_ChangeFlag = True

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub olbl_branchcode_Change()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        vms_ChangeFlag = True

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub olbl_IraiNin_Change()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        vms_ChangeFlag = True

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub olbl_Kamoku_Change()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        vms_ChangeFlag = True

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub olbl_Kouza_no_Change()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        vms_ChangeFlag = True

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

#Region " 振込日変更処理 "
    ''*****************************************************************************
    '' 処理機能  ： 振込日変更処理(otxt_Day.Text)
    '' 返り値    ： なし
    ''****************************************************************************
    Private Sub otxt_day_TextChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_Day.TextChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Any edit of the day resets otxt_Year to the current year, which pnss_Entry uses to build
        ' 取組日.
        otxt_Year.Text = Year(Now())
        vms_ChangeFlag = True

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_day_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_Day.Enter
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        otxt_Day.SelectionStart = 0
        ' Selects both digits so a newly typed day replaces the old one.
        otxt_Day.SelectionLength = 2

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

#End Region

#Region " ファイル情報変更処理 "
    ''*****************************************************************************
    '' 処理機能  ： ファイル情報変更処理(otxt_FileJoho.Text)
    '' 返り値    ： なし
    ''****************************************************************************
    Private Sub otxt_FileJoho_TextChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_FileJoho.TextChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        vms_ChangeFlag = True

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub


    Private Sub otxt_FileJoho_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_FileJoho.Enter
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        otxt_FileJoho.SelectionStart = 0
        ' Selects up to 20 characters so typing replaces the existing text.
        otxt_FileJoho.SelectionLength = 20

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub


    Private Sub otxt_FileJoho_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_FileJoho.KeyPress
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' pfss_MaxLenChk may change KeyAscii. When it leaves the value at zero, the event is
        ' marked as handled so the character never reaches the box.
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        pfss_MaxLenChk(KeyAscii, (otxt_FileJoho), (otxt_FileJoho.MaxLength))
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region " 振込月変更処理 "
    ''*****************************************************************************
    '' 処理機能  ： 振込月変更処理(otxt_Month.Text)
    '' 返り値    ： なし
    ''****************************************************************************
    Private Sub otxt_month_TextChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_Month.TextChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Same year reset as for the day box, so month edits also pin 取組日 to the current year.
        otxt_Year.Text = Year(Now())
        vms_ChangeFlag = True

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_month_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_Month.Enter
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        otxt_Month.SelectionStart = 0
        otxt_Month.SelectionLength = 2

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

#End Region

#Region " 作成者変更処理 "
    ''*****************************************************************************
    '' 処理機能  ： 作成者変更処理(otxt_Sakuseisya.Text)
    '' 返り値    ： なし
    ''****************************************************************************
    Private Sub otxt_Sakuseisya_TextChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_Sakuseisya.TextChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        vms_ChangeFlag = True

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_Sakuseisya_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_Sakuseisya.Enter
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        otxt_Sakuseisya.SelectionStart = 0
        otxt_Sakuseisya.SelectionLength = 30

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region "<結合処理>"
    ''*****************************************************************************
    ''機能          :結合処理
    ''返り値        :なし
    ''機能説明      :
    ''*****************************************************************************
    Private Sub pnss_RecordMerge()
        ' Copies the 給賞ＤTBL detail rows of every file selected in FM_KYM01's grid into the header
        ' just created, whose number is in vgs_FileNO, and then passes that header to
        ' pfss_SumHeader. Each source file is copied in its own transaction, so a failure rolls
        ' back only the file being copied while earlier copies stay committed. Errors are shown in
        ' a message box and not rethrown, so pnss_Entry still closes the form.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim rs_Head As New Recordset
        Dim rs_Kyuyo_D As New Recordset
        Dim rs_kyuyo_M As New Recordset
        Dim inTrans As Boolean = False

        Try
            Dim vls_SQL As String
            Dim vli_FileNo As Integer
            Dim selectedRows As DataGridViewSelectedRowCollection
            Dim selectedRow As DataGridViewRow

            '一覧選択行取得する
            '遅い物から着手する
            selectedRows = FM_KYM01.odbg_ichiran_KYM1.SelectedRows

            ' Walks the selection from the last index to the first; files with no detail rows are
            ' skipped without opening a transaction.
            For i As Integer = selectedRows.Count - 1 To 0 Step -1

                selectedRow = selectedRows(i)

                'ファイル識別番号取得
                vli_FileNo = selectedRow.Cells("ファイル識別番号").Value

                vls_SQL = "select * from 給賞ＤTBL "
                vls_SQL = vls_SQL & "where ファイル識別番号 = " & vli_FileNo
                vls_SQL = vls_SQL & " order by ID"
                rs_Kyuyo_D = cdz_Common.vgo_DB.Execute(vls_SQL)
                If rs_Kyuyo_D.EOF = False Then
                    cdz_Common.vgo_DB.BeginTrans()
                    inTrans = True

                    vls_SQL = ""
                    vls_SQL = vls_SQL & "Insert Into "
                    vls_SQL = vls_SQL & "給賞ＤTBL ( "
                    vls_SQL = vls_SQL & "ファイル識別番号, "
                    vls_SQL = vls_SQL & "データ区分２, "
                    vls_SQL = vls_SQL & "被仕向銀行コード, "
                    vls_SQL = vls_SQL & "被仕向銀行名漢字, "
                    vls_SQL = vls_SQL & "被仕向銀行名カナ, "
                    vls_SQL = vls_SQL & "被仕向支店コード, "
                    vls_SQL = vls_SQL & "被仕向支店名漢字, "
                    vls_SQL = vls_SQL & "被仕向支店名カナ, "
                    vls_SQL = vls_SQL & "手形交換所番号, "
                    vls_SQL = vls_SQL & "預金種目, "
                    vls_SQL = vls_SQL & "口座番号, "
                    vls_SQL = vls_SQL & "預金者名漢字, "
                    vls_SQL = vls_SQL & "預金者名カナ, "
                    vls_SQL = vls_SQL & "預金者名ソートカナ, "
                    vls_SQL = vls_SQL & "振込金額, "
                    vls_SQL = vls_SQL & "新規コード, "
                    vls_SQL = vls_SQL & "社員コード, "
                    vls_SQL = vls_SQL & "所属コード, "
                    vls_SQL = vls_SQL & "振込手数料, "
                    vls_SQL = vls_SQL & "明細作成日, "
                    vls_SQL = vls_SQL & "通番  )"
                    ' The constant vgs_FileNO in the SELECT list re-keys each copied row to the
                    ' new header. For example, if the new number is 12, rows from files 5 and 8
                    ' all end up under file 12.
                    vls_SQL = vls_SQL & "SELECT DISTINCTROW " & vgs_FileNO & " AS 式1, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.データ区分２, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.被仕向銀行コード, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.被仕向銀行名漢字, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.被仕向銀行名カナ, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.被仕向支店コード, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.被仕向支店名漢字, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.被仕向支店名カナ, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.手形交換所番号, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.預金種目, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.口座番号, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.預金者名漢字, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.預金者名カナ, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.預金者名ソートカナ, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.振込金額, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.新規コード, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.社員コード, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.所属コード, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.振込手数料, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.明細作成日, "
                    vls_SQL = vls_SQL & "給賞ＤTBL.通番 "
                    vls_SQL = vls_SQL & "From 給賞DTBL "
                    vls_SQL = vls_SQL & "WHERE(((給賞ＤTBL.ファイル識別番号)=" & vli_FileNo & "));"
                    cdz_Common.vgo_DB.ExecuteNonQuery(vls_SQL, True)
                    cdz_Common.vgo_DB.CommitTrans()
                    inTrans = False
                End If
                rs_Kyuyo_D.Close()

            Next

            vls_SQL = "select * from 振込ＨＴTBL "
            vls_SQL = vls_SQL & "where ファイル識別番号 = " & vgs_FileNO
            rs_Head = cdz_Common.vgo_DB.Execute(vls_SQL)

            ' Runs on the new header only after every selected file has been copied.
            Call pfss_SumHeader(rs_Head)

            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub

        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            MsgBox(ErrorToString(), MsgBoxStyle.OkOnly)
            If inTrans Then
                cdz_Common.vgo_DB.RollbackTrans()
            End If
        End Try

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

#End Region

#Region " 合計処理 "
    ''' <summary>
    ''' Builds the merge summary shown in otxt_sum: the total sent count and total amount over the
    ''' selected files, followed by one aligned line per file. It reads each header's データ送信件数 and
    ''' 合計金額. An error while adding an amount jumps to pnserrcatch, which shows the error and
    ''' returns False, so pffs_KYS11Popup closes without showing the form.
    ''' </summary>
    Private Function pnss_Sum() As Boolean
        '===============================================================================
        '処 理 名　：　"合計処理"
        '処理説明　：　選択結合処理
        '入力引数　：　なし
        '出力引数　：　なし
        '備　　　考
        '===============================================================================
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim rs_Head As New Recordset
        Dim i As Integer
        Dim vls_SQL As String
        Dim vli_FileNo As Integer

        Dim selectedRows As DataGridViewSelectedRowCollection
        Dim selectedRow As DataGridViewRow
        Dim rowCnt As Integer
        Dim cnt As Integer
        Dim rowNo As Integer
        Dim gakuGaku As Decimal
        Dim vls_Katagari As String
        Dim vls_Katagariwk As String
        Dim vls_KingakuKatagari As String

        selectedRows = FM_KYM01.odbg_ichiran_KYM1.SelectedRows

        '一覧でチェックされた行数を格納
        rowCnt = FM_KYM01.odbg_ichiran_KYM1.SelectedRows.Count - 1

        '結合ファイル識別番号格納用
        Dim vli_FileNos(rowCnt) As Integer

        ' rowCnt is the highest index, so the array has one slot per selected row. With nothing
        ' selected, rowCnt is -1, the array is empty, neither loop runs, and both totals stay 0.
        For Each selectedRow In selectedRows
            'ファイル識別番号取得
            '下記にて、一覧のインデックスが降順になっているため
            'ファイル識別番号も降順とすれば、下記では昇順となる
            vli_FileNos(i) = selectedRow.Cells("ファイル識別番号").Value
            i = i + 1
        Next

        selectedRows = FM_KYM01.odbg_ichiran_KYM1.SelectedRows

        ' This loop uses the selection only to repeat once per row; the file numbers come from the
        ' array read from its end backwards. For example, numbers collected as 8, 5, 3 are summed
        ' as 3, 5, 8.
        For Each selectedRow In selectedRows

            '昇順で繰返し判定
            vli_FileNo = vli_FileNos(rowCnt)

            rowCnt = rowCnt - 1

            'それぞれのヘッダーから必要合計を取得
            vls_SQL = "select データ送信件数, 合計金額 from 振込ＨＴTBL "
            vls_SQL = vls_SQL & "where ファイル識別番号 = " & vli_FileNo
            rs_Head = cdz_Common.vgo_DB.Execute(vls_SQL)


            '件数の集計
            cnt = cnt + rs_Head.Fields("データ送信件数").Value

            '金額の集計
            On Error GoTo pnserrcatch
            ' On Error covers only this addition; On Error GoTo 0 on the next line turns the
            ' handler off again, so pnserrcatch does not catch other failures in the loop.
            gakuGaku = gakuGaku + rs_Head.Fields("合計金額").Value
            On Error GoTo 0

            vls_Katagariwk += vbCrLf
            '番号を桁揃えで表示
            rowNo = rowNo + 1
            ' Pads the row number to three characters, "  3" for 3 and " 12" for 12, so the bars
            ' line up.
            If rowNo > 9 Then
                vls_Katagariwk = vls_Katagariwk & Space(1) & rowNo & " | "
            Else
                vls_Katagariwk = vls_Katagariwk & Space(2) & rowNo & " | "
            End If
            ' Counts and amounts are formatted with thousands separators, so 1234567 becomes
            ' "1,234,567". They are passed to pffs_SpaceIn with "R" and widths 7 and 15 so the
            ' columns line up.
            vls_Katagariwk = vls_Katagariwk & pffs_SpaceIn(VB6.Format(rs_Head.Fields("データ送信件数").Value, "#,##0"), "R", 7)
            vls_Katagariwk = vls_Katagariwk & " 件 | "
            vls_Katagariwk = vls_Katagariwk & pffs_SpaceIn(VB6.Format(rs_Head.Fields("合計金額").Value, "#,##0"), "R", 15)
            vls_Katagariwk = vls_Katagariwk & " 円 |"
            rs_Head.Close()
        Next

        vls_Katagari = VB6.Format(cnt, "#,##0")
        vls_Katagari = pffs_SpaceIn(vls_Katagari, "R", 7)
        vls_KingakuKatagari = VB6.Format(gakuGaku, "#,##0")
        vls_KingakuKatagari = pffs_SpaceIn(vls_KingakuKatagari, "R", 15)

        otxt_sum.Text = ""
        ' The text is rebuilt from scratch each time: the totals first, then the column header and
        ' the per-file lines collected above.
        otxt_sum.Text = vbCrLf
        otxt_sum.Text = otxt_sum.Text & " 【 結合ファイル合計情報 】" & vbCrLf
        otxt_sum.Text = otxt_sum.Text & "   [ 振込件数 ]         "
        otxt_sum.Text = otxt_sum.Text & vls_Katagari & " 件 " & vbCrLf
        otxt_sum.Text = otxt_sum.Text & "   [ 振込金額 ] "
        otxt_sum.Text = otxt_sum.Text & vls_KingakuKatagari & " 円 " & vbCrLf
        otxt_sum.Text = otxt_sum.Text & vbCrLf
        otxt_sum.Text = otxt_sum.Text & " ------------------------------------- " & vbCrLf
        otxt_sum.Text = otxt_sum.Text & " 【 伝送ファイル情報 】" & vbCrLf
        otxt_sum.Text = otxt_sum.Text & " NO    振込件数         振込金額"
        otxt_sum.Text = otxt_sum.Text & vls_Katagariwk

        pnss_Sum = True
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function

pnserrcatch:
        TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err().Description)
        MsgBox(ErrorToString(), MsgBoxStyle.OkOnly)
        pnss_Sum = False
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function
    End Function
#End Region
    ''' <summary>
    ''' Applies the same keystroke limit as otxt_FileJoho_KeyPress, measured against this box's
    ''' MaxLength.
    ''' </summary>
    Private Sub otxt_Sakuseisya_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_Sakuseisya.KeyPress
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        pfss_MaxLenChk(KeyAscii, (otxt_Sakuseisya), (otxt_Sakuseisya.MaxLength))
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Toggles the summary view. While the summary is shown, the text boxes, the account button,
    ''' the company combo and buttons 0, 1 and 3 are disabled, leaving only button 2, which is the
    ''' way back in merge mode. Hiding the summary enables them all again.
    ''' </summary>
    Private Sub pnss_Goukei_Enablid()
        ''***************************************************************************************
        ''機能          :合計情報表示切替処理
        ''返り値        :なし
        ''機能説明      :合計情報の表示／非表示を切り替える
        ''備考          :
        ''***************************************************************************************
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If otxt_sum.Visible = False Then
            otxt_sum.Visible = True
            ' The default button is moved to 0 while the summary is shown and back to 1 when it is
            ' hidden.
            VB6.SetDefault(ocsc_ToolButton(0), True)
            ocsc_ToolButton(0).Enabled = False
            ocsc_ToolButton(1).Enabled = False
            ocsc_ToolButton(2).Enabled = True
            ocsc_ToolButton(3).Enabled = False
            otxt_FileJoho.Enabled = False
            otxt_Sakuseisya.Enabled = False
            ocmd_Kouza.Enabled = False
            ocbo_KaishaCode.Enabled = False
            otxt_Month.Enabled = False
            otxt_Day.Enabled = False
        Else
            otxt_sum.Visible = False
            VB6.SetDefault(ocsc_ToolButton(1), True)
            ocsc_ToolButton(0).Enabled = True
            ocsc_ToolButton(1).Enabled = True
            ocsc_ToolButton(2).Enabled = True
            ocsc_ToolButton(3).Enabled = True
            otxt_FileJoho.Enabled = True
            otxt_Sakuseisya.Enabled = True
            ocmd_Kouza.Enabled = True
            ocbo_KaishaCode.Enabled = True
            otxt_Month.Enabled = True
            otxt_Day.Enabled = True
        End If
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
End Class
