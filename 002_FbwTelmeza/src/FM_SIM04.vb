' Declares part of a designer-generated form class derived from a shared base form, holding its
' constructor and fields for a database recordset and command, two button arrays and load and
' unload flags.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Imports FTRLibrary.PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.Common
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports FTRLibrary.PCBank.FBWCommon.File
Imports FTRLibrary.PCBank.FBWCommon.Control
Imports System.Drawing
Imports System.Windows
Imports FTRLibrary.PCBank.FBWCommon.SICommon
Imports FTRLibrary


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FM_SIM04
    Inherits PCBank.FBWCommon.BaseForm

#Region "Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base constructor must run first, so the base form is set up before
        ' InitializeComponent builds the designer controls.
        MyBase.New()
        InitializeComponent()
    End Sub

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents odat_Kakunin As System.Windows.Forms.BindingSource
#End Region

    Private vmo_RS_Head As New DB.Recordset
    Private vmo_Qd_Head As New DB.Command

    Private vmo_save_index As Integer
    ''' <summary>
    ''' An upper bound of 6 gives seven slots, indexes 0 through 6.
    ''' </summary>
    Private ocmd_GamenStatus(6) As System.Windows.Forms.Button
    Private ocsc_toolButton(6) As System.Windows.Forms.Button
    Private vms_UnloadFlg As Boolean = False
    ''' <summary>
    ''' Public, so code outside this class can read or set it.
    ''' </summary>
    Public vms_LoadFlg As Boolean

    Private visibleEvent As Boolean


    Private RirekiInfo As PCBank.FBWCommon.RirekiLog.strRirekiInfo
End Class
