Option Strict Off
Option Explicit On

Imports FBWLibrary.vb2005
Imports FBWLibrary
Imports PCBank.FBWCommon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class FM_SIM03
	Inherits PCBank.FBWCommon.BaseForm

#Region "Windows フォーム デザイナで生成されたコード "

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Each BindingSource keeps its own position and current item, so moving through one of these
    ''' three does not move the others.
    ''' </summary>
    Friend WithEvents odat_Meisai As System.Windows.Forms.BindingSource
    Friend WithEvents odat_Joho As System.Windows.Forms.BindingSource
    Friend WithEvents odat_Csidou As System.Windows.Forms.BindingSource

#End Region

    ''' <summary>
    ''' Dim at class level makes these fields Private. vms_SQL starts as Nothing and vms_Err starts
    ''' at 0.
    ''' </summary>
    Dim vms_SQL As String
    Dim vms_Err As Integer

    '主帳票定義(地方税元データ)
    Private vmo_RS_Head As FTRLibrary.PCBank.FBWCommon.DB.Recordset
    ''' <summary>
    ''' The header data and the main data each get their own recordset, command and database field,
    ''' and neither set shares a field with the other.
    ''' </summary>
    Private vmo_Qd_Head As FTRLibrary.PCBank.FBWCommon.DB.Command
    Private vmo_Db_Head As FTRLibrary.PCBank.FBWCommon.DB.Database

    '地方税元データ
    Private vmo_RS_Data As FTRLibrary.PCBank.FBWCommon.DB.Recordset
    Private vmo_Qd_Data As FTRLibrary.PCBank.FBWCommon.DB.Command
    Private vmo_Db_Data As FTRLibrary.PCBank.FBWCommon.DB.Database

    '地方税元データ_異動
    Private vmo_RS_Csidou As FTRLibrary.PCBank.FBWCommon.DB.Recordset

    '画面戻り値クラス
    Public vmo_RS_Orign As FTRLibrary.PCBank.FBWCommon.DB.Recordset
    Private vmo_Qd_Orign As FTRLibrary.PCBank.FBWCommon.DB.Command

    ''' <summary>
    ''' Like any Integer field it starts at 0, so before the first assignment it reads as a valid
    ''' first position rather than as unset.
    ''' </summary>
    Dim vmo_save_index As Integer

#Region "グローバル変数"
    ''' <summary>
    ''' Slots 0 to 6 (as FM_SIM02); Load fills them from the designer buttons.
    ''' </summary>
    Private ocmd_GamenStatus(6) As System.Windows.Forms.Button

    ''' <summary>
    ''' Slots 0 to 12; Load fills them from the designer buttons.
    ''' </summary>
    Private ocsc_toolButton(12) As System.Windows.Forms.Button

    ''' <summary>
    ''' Slots 0 to 3; Load fills them from the designer text boxes.
    ''' </summary>
    Private otxt_Zei(3) As PCBank.FBWCommon.Controls.ftrTextBox

#End Region

    ''' <summary>
    ''' All four flags start False, so any code that tests one before it is set sees False.
    ''' </summary>
    Private vms_UnloadFlg As Boolean
    Private visibleEvent As Boolean
    Private ShowOpeningScreen_flg As Boolean
    Private ShowOpeningScreen_openflg As Boolean
End Class
