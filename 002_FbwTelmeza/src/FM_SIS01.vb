' Designer half of the FM_SIS01 form: it declares the form's buttons, text boxes, labels, combo
' box, timer, panel and binding source, plus record sets, a command and integer state for the
' form's other code. The constructor builds the controls through InitializeComponent. Dispose
' frees the designer's component container and then the base form's resources, logging around the
' disposal.
Imports FBWCOMMN.cmz_Define
Imports FBWCOMMN.Command_Common
Imports PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports FTRLibrary.PCBank.FBWCommon.Controls
Imports FTRLibrary.PCBank.FBWCommon.Util.Dialog ''IF 2011/07/27 概要試験№0018の対応 2011.07.27 
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_SIS01
    Inherits PCBank.FBWCommon.BaseForm

    'Windows フォーム デザイナーのために必要です。
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to the events of these public control fields.
    ''' </summary>
    Public WithEvents ocsc_ToolButtonM_2 As System.Windows.Forms.Button
    Public WithEvents otxt_sum As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocsc_ToolButtonM_1 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButtonM_0 As System.Windows.Forms.Button
    Public WithEvents otim_MergeMsg As System.Windows.Forms.Timer
    Public WithEvents olbl_MergeMsg As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents opic_MergeMsg As System.Windows.Forms.Panel
    Public WithEvents ocbo_KaisyaCode As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents otxt_noufuym_1 As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_noufuym_0 As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_Kigen_0 As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents odat_KaisyaTbl As System.Windows.Forms.BindingSource
    Public WithEvents ocsc_ToolButton_2 As System.Windows.Forms.Button

    Private vmo_Marge_FNo As Integer

    '===============================================
    ' オブジェクト変数
    '===============================================
    Dim vmo_RS_Head As New Recordset
    ''' <summary>
    ''' Dim at class level makes these object fields Private, each created when the form is
    ''' constructed.
    ''' </summary>
    Dim vmo_Qd_Head As New Command
    Dim vmo_RS_CsNoufu As New Recordset

    '===============================================
    ' モジュール変数
    '===============================================
    Private vms_NoufuSyu As Integer
    ''' <summary>
    ''' The single As clause types both vms_i and vms_Err as Integer.
    ''' </summary>
    Private vms_i, vms_Err As Integer
    Private vmo_save_index As Integer

    ''' <summary>
    ''' The 0 To n bounds give n+1 slots, for example five buttons here, and every slot holds
    ''' Nothing until a control is assigned.
    ''' </summary>
    Dim ocsc_toolButton(0 To 4) As Button
    Dim ocsc_ToolButtonM(0 To 3) As Button
    Dim olbl_MargeTitle(0 To 2) As PCBank.FBWCommon.Controls.ftrLabel
    Dim otxt_Kigen(0 To 3) As PCBank.FBWCommon.Controls.ftrTextBox
    Dim otxt_noufuym(0 To 2) As PCBank.FBWCommon.Controls.ftrTextBox

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The log pairs "開始" and "終了" entries, tagged with the current user ID, around disposal.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' Components are released only on an explicit Dispose, not during finalization, and only
        ' when the container was created.
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Base disposal runs whatever Disposing is, after the container is freed.
        MyBase.Dispose(Disposing)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Class
