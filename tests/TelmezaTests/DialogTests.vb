' ダイアログを画面自身のボタンで終える（Mono の違いは基底画面 BaseForm で埋める）: 転送は一覧に戻り、入りきらない見出しも描かれる
Imports System.Drawing
Imports System.IO
Imports FTRLibrary.PCBank.FBWCommon
Imports Fbw_Telmeza

Public Class DialogTests

    Private ReadOnly Forms As Global.Fbw_Telmeza.My.MyProject.MyForms = Global.Fbw_Telmeza.My.MyProject.Forms

    ' 転送（FM_SIS07）の実行は画面を閉じて捨ててから DoEvents する: ShowDialog は戻り、一覧は転送済を示す
    <Fact>
    Public Sub TransferReturnsToTheList()
        Boot()
        Directory.CreateDirectory(Path.GetDirectoryName(cdz_Common.vgs_Box_LDBPath))
        File.Copy(TestDb.NewDb("box"), cdz_Common.vgs_Box_LDBPath)
        Dim a As Integer = AddFile("A", 2, "1", {131016, 1, 1000})
        Dim f As FM_SIM01 = Forms.FM_SIM01
        f.Show()
        Pick(f.odbg_Ichiran, "ファイル識別番号", a)
        ' The handler runs on Idle inside FM_SIS07's ShowDialog. It sets the destination and
        ' presses the run button, which closes the dialog itself.
        OnDialog(Of FM_SIS07)(Sub(d)
                                  d.ocbo_Atesaki.Text = "PC2"
                                  Run(d, "ocmd_ToolButton_0_Click", Nothing, EventArgs.Empty)
                              End Sub)
        ' If ShowDialog never returns, the test thread stays inside Run. The watchdog waits 10
        ' seconds and then ends the whole process with exit code 1.
        Dim returned As New Threading.ManualResetEventSlim()      '戻らない ShowDialog からは抜けられない: テストの実行ごと止める
        Threading.Tasks.Task.Run(Sub()
                                     If returned.Wait(10000) Then Return
                                     Console.Error.WriteLine("TransferReturnsToTheList: ShowDialog of FM_SIS07 never returned")
                                     Environment.Exit(1)
                                 End Sub)
        Try
            Run(f, "ocsc_ToolButton_Click", 8)
        Finally
            ' Set in Finally so the watchdog also stands down when Run throws.
            returned.Set()
        End Try
        ' Row 0 is the only file in the list, the one added above.
        Assert.Equal("転送済", f.odbg_Ichiran.Rows(0).Cells("CS転送状態内容").Value)
    End Sub

    ' 11.25pt の１行が少し入りきらない見出し（FM_SIS01 の 口座一覧(&K)、FM_SIS07 の ドライブ）も切れて描かれる
    <Fact>
    Public Sub CaptionsALittleTallerThanTheirControlsAreDrawn()
        Boot()
        Dim a As Integer = AddFile("A", 2, "1", {131016, 1, 1000})
        Dim f As FM_SIM01 = Forms.FM_SIM01
        f.Show()
        Dim drawn As New List(Of Boolean)
        ' One result is added per dialog; each caption is checked while its dialog is open, before
        ' its own button closes it.
        OnDialog(Of FM_SIS01)(Sub(d)
                                  drawn.Add(Inked(d.ocmd_Kouza))
                                  MessageService.Answers.Enqueue(MsgBoxResult.No)      '保存しないで閉じる
                                  Run(d, "ocsc_toolButton_1_Click", Nothing, EventArgs.Empty)
                              End Sub)
        ' Button 0 opens FM_SIS01, whose handler above measures ocmd_Kouza and closes without
        ' saving.
        Run(f, "ocsc_ToolButton_Click", 0)
        Pick(f.odbg_Ichiran, "ファイル識別番号", a)
        OnDialog(Of FM_SIS07)(Sub(d)
                                  drawn.Add(Inked(d.olbl_1))
                                  Run(d, "ocmd_ToolButton_1_Click", Nothing, EventArgs.Empty)
                              End Sub)
        ' Button 8 opens FM_SIS07 for the selected file, and the handler closes it with button 1.
        Run(f, "ocsc_ToolButton_Click", 8)
        Assert.Equal({True, True}, drawn)
    End Sub

    ' 描いた画の縁（4 px）より内側に、文字の暗い点があるか
    Private Shared Function Inked(ByVal c As Control) As Boolean
        ' The whole control is rendered into a bitmap, but only pixels at least 4 px from every
        ' edge are scanned, so the border does not count. For a 100×30 control that is x 4..95 and
        ' y 4..25.
        Using bmp As New Bitmap(c.Width, c.Height)
            c.DrawToBitmap(bmp, New Rectangle(Point.Empty, c.Size))
            For x As Integer = 4 To c.Width - 5
                For y As Integer = 4 To c.Height - 5
                    ' A pixel with brightness below 0.4 counts as text ink. A control narrower or
                    ' shorter than 9 px scans nothing and gives False.
                    If bmp.GetPixel(x, y).GetBrightness() < 0.4 Then Return True
                Next
            Next
        End Using
        Return False
    End Function
End Class
