' プログラムの設定（App.config の applicationSettings）。Visual Studio が生成する形を手で書いたもの。
Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        'メインＤＢ（FBW.mdb）と FSEND/FRECEIVE のフォルダ（相対パスは exe のフォルダ基準）
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Data")>
        Public ReadOnly Property DataFolder() As String
            Get
                Return CType(Me("DataFolder"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("FBW.mdb")>
        Public ReadOnly Property MainDBName() As String
            Get
                Return CType(Me("MainDBName"), String)
            End Get
        End Property

        '金融機関マスタＤＢ（DataFolder の中）
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Kinyu.mdb")>
        Public ReadOnly Property KinyuDBName() As String
            Get
                Return CType(Me("KinyuDBName"), String)
            End Get
        End Property

        'ファイルポスト（Box.mdb）のフォルダ
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Box")>
        Public ReadOnly Property BoxFolder() As String
            Get
                Return CType(Me("BoxFolder"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Log")>
        Public ReadOnly Property LogFolder() As String
            Get
                Return CType(Me("LogFolder"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Print")>
        Public ReadOnly Property PrintFolder() As String
            Get
                Return CType(Me("PrintFolder"), String)
            End Get
        End Property

        '銀行センター（代替）のフォルダ
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Center")>
        Public ReadOnly Property CenterFolder() As String
            Get
                Return CType(Me("CenterFolder"), String)
            End Get
        End Property

        '利用者ＩＤ（空ならログオン名）
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public ReadOnly Property UserID() As String
            Get
                Return CType(Me("UserID"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property
    End Module
End Namespace
