''' <summary>
''' Starts the application. It sets the thread culture to Japanese with a Gregorian calendar, starts
''' logging and messaging, and shows an opening screen while initial data and printer settings load.
''' It then runs FM_SIM01 as the main message loop. Startup failures are logged and reported in a
''' critical message box.
''' </summary>
Module Main

    <STAThread()>
    Sub Main()

        ' Errors raised while starting up are caught here; errors in form event handlers after
        ' registration go to Application_ThreadException instead.
        Try
            '西暦に時刻の陰クラスsetをする
            Threading.Thread.CurrentThread.CurrentCulture = New NewCultureInfo("ja-JP")

            'fbwの共通処理開始
            cdz_Common.LogStart()
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
            PCBank.FBWCommon.MessageService.MsgInit()

            '２重起動防止の為ShowOpeningScreenメソッドを呼び、FBW_Telmeza.ProcOpeningScreenを作成する
            Dim p As New PCBank.FBWCommon.FMZ_0001
            ' Registered before Application.Run so that unhandled UI-thread exceptions reach the
            ' shared handler.
            AddHandler Application.ThreadException, AddressOf cdz_Common.Application_ThreadException
            p.ShowOpeningScreen()
            ' Lets the opening screen paint before the blocking initialization calls.
            Application.DoEvents()

            '起動時のDBを読むスタート
            cdz_Common.pfss_Syoki()
            cdz_SIM.pfss_SI_Syoki()
            'プリンター設定の作成
            cdz_aout.pfss_Set_Print()

            'ユーザー名の設定
            PCBank.FBWCommon.CommonUtil.LoginUserId = cdz_Common.vgs_UserID

            'DBPathに元のMDBファイルのパスを設定
            cdz_SIM.vgs_MdbPath = cdz_Common.vgs_DBName
            cdz_SIM.vgs_save_kenflg = -1
            cdz_SIM.vgs_save_naiyou = ""

            '処理フラグに赤戻、白戻両方の期首データ作成を設定する
            cdz_SIM.pfss_syori_flg()

            Application.DoEvents()
            Dim frm As Form = FM_SIM01
            frm.Show()
            '２重起動防止の為HideOpeningScreenメソッドを呼び、FBW_Telmeza.ProcOpeningScreenを削除する
            p.HideOpeningScreen()
            ' Blocks until frm closes, so MsgEnd and the end log run only after the form exits.
            Application.Run(frm)

            '終了処理開始
            PCBank.FBWCommon.MessageService.MsgEnd()
            'FBW共通終了処理
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Catch ex As Exception
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            PCBank.FBWCommon.MessageService.DispMsg("予期せぬエラーが発生しました", vbCritical)
            'FBW共通終了処理
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        End Try

    End Sub

End Module

Public Class NewCultureInfo
    Inherits Globalization.CultureInfo

    Public Sub New(name As String)
        MyBase.New(name)
    End Sub

    ''' <summary>
    ''' Each read returns a new GregorianCalendar, so dates on this thread use Western years.
    ''' </summary>
    Public Overrides ReadOnly Property Calendar As Globalization.Calendar
        Get
            Return New Globalization.GregorianCalendar
        End Get
    End Property
End Class
