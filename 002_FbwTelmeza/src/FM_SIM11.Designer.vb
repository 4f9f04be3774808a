Imports PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB

Partial Friend Class FM_SIM11
    Inherits PCBank.FBWCommon.BaseForm

#Region "クラス内変数"
    '◇格納用プロパティクラス
    '■ADO用
    Dim vmo_rsGouMei As New Recordset
    Dim vmo_rsHokoku As New Recordset
    Dim vmo_Meisai As New Recordset
#End Region

    ''' <summary>
    ''' クラス内定数 コントロール配列
    ''' </summary>
    ''' <remarks></remarks>
    Dim ocsc_Access(1) As System.Windows.Forms.Button
    Dim ocsc_End(1) As System.Windows.Forms.Button
    Dim ocsc_Help(1) As System.Windows.Forms.Button
    Dim ossc_ToIchiran(1) As System.Windows.Forms.Button
    Dim ossc_ToSyokai(1) As System.Windows.Forms.Button

#Region "Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームは コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)

        TraceLog.DebugLog(vgs_UserID, "開始")
        '       フォームが Dispose されていない場合
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Public WithEvents m_Exit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_File As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_M1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_M2 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_M3 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_M4 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_GamenHyoji As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents ocmd_Hokoku As System.Windows.Forms.Button
    Public WithEvents otxt_WakuJoho As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocmd_Sosin As System.Windows.Forms.Button
    Public WithEvents ocmd_Syokai As System.Windows.Forms.Button
    Public WithEvents ocmd_Kakunin As System.Windows.Forms.Button
    Public WithEvents ocmd_Meisai As System.Windows.Forms.Button
    Public WithEvents ocmd_Syukin As System.Windows.Forms.Button
    Public WithEvents Label16 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents otxt_Syonin As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_Tusin As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents Label19 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_KigenNen As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label17 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label5 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label30 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_MisumiYen As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label28 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_MisumiKen As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label26 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label25 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_SumiYen As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label23 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_SumiKen As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label21 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label20 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_KigenBi As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label18 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_KigenTuki As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label13 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label11 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_SosinBi As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label8 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_SosinTuki As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label15 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Frame1_1 As System.Windows.Forms.GroupBox
    Public WithEvents Label14 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label10 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Furikomi As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_KozaNo As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label12 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Yokin As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Siten As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label9 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_KouGin As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label7 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label6 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_KaisyaCd As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_IraiNin As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Frame1_0 As System.Windows.Forms.GroupBox
    Public WithEvents ossc_ToSyokai_0 As System.Windows.Forms.Button
    Public WithEvents ossc_ToIchiran_0 As System.Windows.Forms.Button
    Public WithEvents ocsc_Access_0 As System.Windows.Forms.Button
    Public WithEvents ocsc_End_0 As System.Windows.Forms.Button
    Public WithEvents Image1_2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_1 As System.Windows.Forms.PictureBox
#End Region 
End Class
