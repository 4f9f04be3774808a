' Declares the designer fields of a form built on BaseForm: a grid of text columns for transfer
' records, with counts, totals, approval status, dates, payer, bank, branch, account and company
' code. The grid sits beside two binding objects, a recordset and a few state fields.
Imports FTRLibrary.PCBank.FBWCommon.DB

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FM_SIM13
	Inherits PCBank.FBWCommon.BaseForm

#Region "Windows フォーム デザイナで生成されたコード "

	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' MBindingCollection comes from the VB6 compatibility library and carries VB6-style data
	''' binding, separate from the odat_TmpDB BindingSource below.
	''' </summary>
	Private ADOBind_odat_TmpDB As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
	''' <summary>
	''' WithEvents on the grid, the BindingSource and each column lets Handles clauses attach event
	''' handlers to them.
	''' </summary>
	Friend WithEvents odbg_Meisai As System.Windows.Forms.DataGridView
	Friend WithEvents odat_TmpDB As System.Windows.Forms.BindingSource
	Friend WithEvents 番号 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 合計口数 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 承認状況 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 振込指定日 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 送信日 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 振込依頼人名 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 銀行名 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 支店名 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 預金種目 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 口座番号 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 振込金額 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 振込口数 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 会社コード As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 印刷時刻 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 照会内容 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 振込指定年 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 送信年 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 口座番号2 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 振込指定月日 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 送信月日 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 納付期限 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region

	'結果情報取得用レコードセット


	Dim vms_Cnt As Integer
	Dim vms_acflg As Boolean

	' フォームコントロール操作

	Private rec_TmpDB As Recordset

	''' <summary>
	''' Like the fields above, this Boolean starts as False until code sets it.
	''' </summary>
	Private visibleEvent As Boolean

End Class
