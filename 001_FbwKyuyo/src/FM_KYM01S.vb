' Starts the application on an STA thread. Main sets the thread culture, starts logging and the
' message service, shows a splash screen, runs the initialisation routines, opens the database and
' resets certain transfer records. It then shows FM_KYM01 and runs its message loop until that
' form closes. Any exception is logged and reported in a message box. NewCultureInfo makes every
' calendar lookup return a Gregorian calendar.
Imports PCBank.FBWCommon

'   KYM01_起動
Module Main

    <STAThread()>
    Sub Main()

        Try
            ' カルチャー設定
            System.Threading.Thread.CurrentThread.CurrentCulture = New NewCultureInfo("ja-JP")

            ' ログ出力開始
            LogStart()
            TraceLog.DebugLog(vgs_UserID, "開始")

            'メッセージサービス開始
            MessageService.MsgInit()

            'スプラッシュスクリーン表示
            Dim I_FMZ As FMZ_0001 = New FMZ_0001()
            '例外(Exception)をハンドルする処理を追加
            AddHandler Application.ThreadException, AddressOf Application_ThreadException
            ' The handler is added before the splash screen is shown, so UI-thread exceptions
            ' raised from here on go to Application_ThreadException.
            I_FMZ.ShowOpeningScreen()
            'ステータスバー表示フラグ設定のためアラグ追加
            FM_KYM04.vms_LoadFlg = True
            'DoEvents
            System.Windows.Forms.Application.DoEvents()
            ' 初期処理
            pfss_Syoki()
            'CommonUtil 初期処理
            CommonUtil.LoginUserId = vgs_UserID
            ' CommonUtil receives the user ID only after pfss_Syoki has run.
            pfss_KY_Syoki()

            ' データベースオープン
            pfss_OpenKinyuDB()
            pfss_Set_Print()
            ''2019/09/03出力制御テーブル更新
            Dim tmp_str As String
            tmp_str = _
                         "update 振込ＨＴTBL set 処理状態 = 4 where 処理状態 = 9  " & _
                        "and (種別コード = 11 or 種別コード = 12)"
            ' Rows in state 9 with type code 11 or 12 are set back to state 4 before the menu
            ' opens; for example, a row with code 11 goes from 9 to 4, while a row with code 13 is
            ' left as it is.
            Call pfss_DBExec(tmp_str)
            ''2019/09/03出力制御テーブル更新 end
            'DoEvents
            System.Windows.Forms.Application.DoEvents()
            'ロード時
            ' 起動メニューを起動
            FM_KYM01.Show()
            'スプラッシュスクリーン閉じる
            I_FMZ.HideOpeningScreen()

            ' Run blocks until FM_KYM01 closes, so MsgEnd and the end log happen only after the
            ' menu is closed.
            System.Windows.Forms.Application.Run(FM_KYM01)

            'メッセージサービス終了
            MessageService.MsgEnd()

            TraceLog.DebugLog(vgs_UserID, "終了")
        Catch ex As Exception
            ' On this path MsgEnd is not called; the error is logged and a critical message is
            ' shown before the end entry is written.
            TraceLog.ErrorLog(vgs_UserID, ex)
            MessageService.DispMsg("予期せぬエラーが発生しました", vbCritical)
            TraceLog.DebugLog(vgs_UserID, "終了")
        End Try

    End Sub

End Module

''' <summary>
''' 特定文化での処理避け
''' 西暦で対応
''' </summary>
''' <remarks></remarks>
''' 
Public Class NewCultureInfo
    Inherits System.Globalization.CultureInfo

    Public Sub New(ByVal name As String)
        MyBase.New(name)
    End Sub
    ''' <summary>
    ''' Each read returns a new GregorianCalendar, so dates formatted under this culture use Western
    ''' years.
    ''' </summary>
    Public Overrides ReadOnly Property Calendar() As System.Globalization.Calendar
        Get
            Return New System.Globalization.GregorianCalendar()
        End Get
    End Property
End Class
