' Declares the designer-side fields of a form derived from BaseForm: a tooltip, a DataGridView
' with its text columns and binding sources, and form-level state for a SQL string, a recordset,
' counts, decimal totals and flags.
Imports FBWCOMMN.CmnFunction
Imports FBWCOMMN.CmnItemAttribute
Imports FBWCOMMN.CmnConst
Imports PCBank.FBWCommon.RirekiLog
Imports FBWCOMMN

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FM_SIM11
    Inherits PCBank.FBWCommon.BaseForm

#Region "Windows フォーム デザイナで必要です。"

    'Windows フォーム デザイナで必要です。

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Private ADOBind_odat_TmpDB As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
    Friend WithEvents odbg_Meisai As DataGridView
    ''' <summary>
    ''' Declared WithEvents, so this binding source's events can be handled in the form's other
    ''' partial class parts.
    ''' </summary>
    Friend WithEvents odat_TmpDB As BindingSource
    ''' <summary>
    ''' Every column is a text box column, so numeric and date-like values in the grid are shown as
    ''' text cells.
    ''' </summary>
    Friend WithEvents 番号 As DataGridViewTextBoxColumn
    Friend WithEvents 合計口数 As DataGridViewTextBoxColumn
    Friend WithEvents 合計金額 As DataGridViewTextBoxColumn
    Friend WithEvents 承認状況 As DataGridViewTextBoxColumn
    Friend WithEvents 振込指定日 As DataGridViewTextBoxColumn
    Friend WithEvents 送信日 As DataGridViewTextBoxColumn
    Friend WithEvents 振込依頼人名 As DataGridViewTextBoxColumn
    Friend WithEvents 銀行名 As DataGridViewTextBoxColumn
    Friend WithEvents 支店名 As DataGridViewTextBoxColumn
    Friend WithEvents 預金種目 As DataGridViewTextBoxColumn
    Friend WithEvents 口座番号 As DataGridViewTextBoxColumn
    Friend WithEvents 振込金額 As DataGridViewTextBoxColumn
    Friend WithEvents 振込口数 As DataGridViewTextBoxColumn
    Friend WithEvents 会社コード As DataGridViewTextBoxColumn
    Friend WithEvents 印刷時刻 As DataGridViewTextBoxColumn
    Friend WithEvents 照会内容 As DataGridViewTextBoxColumn
    Friend WithEvents 振込指定年 As DataGridViewTextBoxColumn
    Friend WithEvents 送信年 As DataGridViewTextBoxColumn
    Friend WithEvents 銀行コード As DataGridViewTextBoxColumn
    Friend WithEvents 支店コード As DataGridViewTextBoxColumn
    Friend WithEvents 口座番号2 As DataGridViewTextBoxColumn
    Friend WithEvents 振込指定月日 As DataGridViewTextBoxColumn
    Friend WithEvents 送信月日 As DataGridViewTextBoxColumn
    Friend WithEvents 納付期限 As DataGridViewTextBoxColumn
#End Region

#Region "  ＊＊定数宣言＊＊  "

#End Region

#Region "  ＊＊変数宣言＊＊  "
    Dim cnt As Integer
    Dim SqlStr As String
    ''' <summary>
    ''' Kept at class level so one recordset can stay open across separate event handlers.
    ''' </summary>
    Dim rec_TmpDB As FTRLibrary.PCBank.FBWCommon.DB.Recordset

    Dim vms_SumiKen As Integer
    Dim vms_MisumiKen As Integer
    ''' <summary>
    ''' The totals are Decimal rather than Double, so summed amounts avoid binary floating-point
    ''' rounding.
    ''' </summary>
    Dim vms_SumiKin As Decimal
    Dim vms_MisumiKin As Decimal

    ''' <summary>
    ''' A class-level Boolean starts False for each new form instance until code sets it.
    ''' </summary>
    Dim vms_acflg As Boolean
    '表示イベント実行済フラグ(イベントの多重実行を防止する)
    Dim visibleEvent As Boolean

#End Region

#Region "  ヘルプモード用の変数宣言 "
    Dim RirekiInfo As strRirekiInfo
#End Region
End Class
