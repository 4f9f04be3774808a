' Declares the state of a form derived from the common base form: a command, recordset and SQL
' string for the head display and another set for the detail lines, work values for bank and
' branch searches, tool and status button arrays, and flags for modal display and opening-screen
' switching. The designer part adds the constructor, which runs InitializeComponent, and a Dispose
' override that releases the component container.
Imports PCBank.FBWCommon.Const
Imports PCBank.FBWCommon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FM_KYM03

    Inherits PCBank.FBWCommon.BaseForm   'ディレクトリ/選択一覧/マスタメンテをモーダル化対応

#Region "変数定義"
    'SQL文用ワーク
    'ヘッドとして表示（ヘッド項目が変化しない項目=振込銀行and手数料科目、他表参照項目（科目、銀行）and固定項目（手数料））
    Private vmo_QD_Head As New FTRLibrary.PCBank.FBWCommon.DB.Command
    Private vmo_RS_Head As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
    Private vms_SQL_Head As String

    '明細の内容を表示（明細が変化する項目=支払受取人、額面、コード、摘要、社員NO、所属コード、勘定コード・明細総数）
    Private vmo_QD_Meisai As New FTRLibrary.PCBank.FBWCommon.DB.Command
    Private vmo_RS_Meisai As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
    ''' <summary>
    ''' Public, unlike the other recordsets, so code outside the class can read or replace this
    ''' backup.
    ''' </summary>
    Public vmo_rs_Orign As New FTRLibrary.PCBank.FBWCommon.DB.Recordset '画面表示用明細テーブル配列のバックアップ
    Private vms_SQL_Meisai As String

    'ワーク
    Private vms_ChangeFlag As Boolean

    Private vms_BankSearch As String
    Private vms_BranchSearch1 As String
    Private vms_BranchSearch2 As String
    Private vms_BranchSearch3 As String

    Private CompareString As String

    '取組日
    Private vmd_TorikumiDate As Long

    Private vms_ToolButtonIndex As Integer
    ''' <summary>
    ''' Upper bound 13 gives 14 slots, indices 0 through 13, each Nothing until assigned.
    ''' </summary>
    Private oscs_ToolButton(13) As Button      '画面下部のToolButton

    ''' <summary>
    ''' Upper bound 6 gives seven slots, indices 0 through 6.
    ''' </summary>
    Private ocmd_GamenStatus(6) As Button

#End Region

#Region "'モーダル/モードレス切り替え用変数の定義"
    '''モーダル/モードレス切り替え用変数
    Private visibleEvent As Boolean
    Private meCloseBtn As Boolean
    ''' <summary>
    ''' As a field initializer this runs on every new instance, before InitializeComponent.
    ''' </summary>
    Private bankSearchForm As New FMZ_0007(1, 0, cdz_Common.vgs_UserID)

#End Region

#Region "Top画面から起動時に開く画面を切り替える処理"

    ' Top画面エレメントからの起動かどうかを判断し、保持する。
    Public Shared start_form As New FMZ_0001

    Private vms_ErrorFLG As Integer

    Private ShowOpeningScreen_flg As Boolean = False
    Private ShowOpeningScreen_openflg As Boolean = False

#End Region


#Region " Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために Dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The container is disposed only when Disposing is True; otherwise only the base cleanup
        ' runs.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents odat_Meisai_KYM21 As System.Windows.Forms.BindingSource

#End Region

End Class
