' Declares the designer-side fields of a list form built on the shared base form, with a data grid
' whose columns are fed through a BindingSource, file and edit menu items, and two button arrays.
' The constructor builds the base form first and then creates the designer controls. The remaining
' fields are state shared by the class's members: a recordset, a row counter, a tool-button index,
' an event flag, a file number and a history-log structure.
Imports FBWCOMMN.MNS
Imports FBWCOMMN.SO
Imports FBWCOMMN.COM
Imports FBWCOMMN.DA
Imports FBWCOMMN.SAL
Imports FBWCOMMN.FSO
Imports FBWCOMMN.DLG
Imports PCBank.FBWCommon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class FM_KYM01
	Inherits PCBank.FBWCommon.BaseForm
	'-----------------------------------------------
	' 機能      : 仮振込合計額比較チェックリスト出力一覧画面
	'-----------------------------------------------
	' 作成日    : Fri Aug 7 17:40:58 JST 2015
	'===============================================

#Region "Windows フォーム デザイナで生成されたコード "

	''' <summary>
	''' The base constructor runs before InitializeComponent, so the base form's setup is complete
	''' before the designer controls are created and added.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' The owned components are released only on an explicit Dispose call. On the finalizer
		' path, where Disposing is False, only the base cleanup runs.
		If Disposing Then
			' components stays Nothing when the designer adds no container-owned component, so it
			' is checked before Dispose is called on it.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base form is disposed last, on both paths, after this form's own components.
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Private ADOBind_odat_Ichiran_KYM1 As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
#End Region 
	Public WithEvents m_open As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_Bar1 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents m_Print As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_Bar2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents m_Tensou As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_Torikomi As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_Bar4 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents m_Exit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_file As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_Edit_Syosai As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_Bar3 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents m_Copy As System.Windows.Forms.ToolStripMenuItem
	''' <summary>
	''' The grid shows its rows through the BindingSource declared on the next line, not from a data
	''' table set on the grid directly.
	''' </summary>
	Friend WithEvents odbg_ichiran_KYM1 As System.Windows.Forms.DataGridView
	Friend WithEvents odat_Ichiran_KYM1 As System.Windows.Forms.BindingSource
	Friend WithEvents 内容1 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 内容3 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 種別 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents ファイル内容 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 振込日 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents データ送信件数 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 依頼人名 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 依頼人コード As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 銀行名 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 支店名 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 内容2 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 口座番号 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 転送日時表示用 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 宛先 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 作成日 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 処理状態 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 預金種目 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents ファイル識別番号 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 仕向銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents ソート順 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 種別コード As System.Windows.Forms.DataGridViewTextBoxColumn

	Private vms_ToolButtonIndex As Integer
	''' <summary>
	''' In Visual Basic the value in parentheses is the upper bound, so Button(6) gives seven slots,
	''' 0 to 6. Each slot is Nothing until a button is stored in it.
	''' </summary>
	Private ocmd_GamenStatus() As System.Windows.Forms.Button = New System.Windows.Forms.Button(6) {} '画面ステータスボタン
	''' <summary>
	''' Button(10) likewise gives eleven slots, indexed 0 to 10, all Nothing until they are
	''' assigned.
	''' </summary>
	Private ocsc_ToolButton() As System.Windows.Forms.Button = New System.Windows.Forms.Button(10) {} 'コマンドボタン
	''' <summary>
	''' The recordset is created together with the form instance, so it is never Nothing while the
	''' form exists.
	''' </summary>
	Public rec_ichiran As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
	Public RowCount As Integer
	''' <summary>
	''' A Boolean field starts as False until code sets it.
	''' </summary>
	Private visibleEvent As Boolean
	Public vgs_Kym1FileNO As Integer
	Private RirekiInfo As PCBank.FBWCommon.RirekiLog.strRirekiInfo

End Class
