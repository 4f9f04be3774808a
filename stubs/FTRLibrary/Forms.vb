' Stand-in for the maker's base form and opening screen (FMZ_0001, with the guard against a second start).
Imports System.Diagnostics
Imports System.IO
Namespace Global.FTRLibrary.PCBank.FBWCommon
    ''' <summary>
    ''' BaseForm adjusts Windows Forms behaviour for all screens. On load it rebinds each grid fed
    ''' by a BindingSource whenever that source's data changes, and uses reflection on private
    ''' fields to clear the flags that keep a caption undrawn when its line does not fit. ShowDialog
    ''' re-enables the forms that were enabled before it opened, and finishes a Dispose that was
    ''' deferred while the form was modal. Close and OnFormClosing adjust enabling and the close
    ''' reason. FMZ_0001 is the splash screen; its first show reads a marker file beside the
    ''' executable holding a process ID and start ticks, exits if that process still runs with a
    ''' start time within one second, and otherwise writes its own marker, which HideOpeningScreen
    ''' or process exit deletes.
    ''' </summary>
    Public Class BaseForm
        Inherits System.Windows.Forms.Form

        ' BindingSource に結び付けた一覧は、BindingSource のデータが替わるたびに結び直す
        ' (Mono の DataGridView は後から来たデータの列を DataPropertyName の列に結び付けないため)。
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            pnss_BindGrids(Me)
            pnss_ClipCaptions(Me)
            MyBase.OnLoad(e)
        End Sub

        ' モーダル表示。Mono は閉じたときにしか他の画面を使用可に戻さないので、Hide で終わるダイアログの後も
        ' 表示前に使用可だった画面を使用可に戻す。表示中に Dispose された画面は ShowDialog が戻るときに捨てる。
        Public Shadows Function ShowDialog() As DialogResult
            Dim enabledForms As New List(Of Form)
            For Each frm As Form In Application.OpenForms
                If frm.Enabled Then enabledForms.Add(frm)
            Next
            Try
                Return MyBase.ShowDialog()
            Finally
                For Each frm As Form In enabledForms
                    If Not frm.IsDisposed Then frm.Enabled = True
                Next
                If m_DisposeAfterDialog Then Me.Dispose()
            End Try
        End Function

        ' 表示中のモーダル画面の Dispose は、隠して ShowDialog が戻るまで待つ (Mono は表示中に捨てられた画面の
        ' ShowDialog から、その後の DoEvents が終わりの知らせを取ってしまうと戻らない)。
        Private m_DisposeAfterDialog As Boolean
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Me.Modal Then
                m_DisposeAfterDialog = True
                Me.Hide()
                Return
            End If
            MyBase.Dispose(disposing)
        End Sub

        ' Windows は使用不可の画面も Close で閉じる (Mono は使用不可の画面の WM_CLOSE を捨てる)。
        Public Shadows Sub Close()
            Dim enabled As Boolean = Me.Enabled
            Me.Enabled = True
            MyBase.Close()
            If Not Me.IsDisposed Then Me.Enabled = enabled
        End Sub

        ' Windows はモーダル画面を Hide で終えるとき CloseReason.None を渡す (Mono は UserClosing)。
        ' 表示中の画面の × と Close は UserClosing のまま。
        Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
            If Me.Modal AndAlso e.CloseReason = CloseReason.UserClosing AndAlso Not Me.Visible Then
                Dim args As New FormClosingEventArgs(CloseReason.None, e.Cancel)
                MyBase.OnFormClosing(args)
                e.Cancel = args.Cancel
            Else
                MyBase.OnFormClosing(e)
            End If
        End Sub

        Private Shared Sub pnss_BindGrids(ByVal parent As Control)
            For Each ctl As Control In parent.Controls
                Dim grid As DataGridView = TryCast(ctl, DataGridView)
                Dim source As BindingSource = If(grid Is Nothing, Nothing, TryCast(grid.DataSource, BindingSource))
                If source IsNot Nothing Then
                    ' 最初のデータが来るまで結ばない（来たときに列を結んでから行を作らせる）
                    If source.DataSource Is Nothing Then grid.DataSource = Nothing
                    AddHandler source.DataSourceChanged, Sub(sender, args)
                                                             grid.DataSource = Nothing
                                                             grid.DataSource = source
                                                         End Sub
                End If
                pnss_BindGrids(ctl)
            Next
        End Sub

        ' Mono は文字の１行が入りきらない Label・ボタンには何も描かない (Label の StringFormat の LineLimit、
        ' ボタンの TextFormatFlags.TextBoxControl)。Windows のとおり、入りきらない行も切って描かせる。
        Private Shared ReadOnly labelFormat As Reflection.FieldInfo = GetType(Label).GetField("string_format", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Private Shared ReadOnly buttonFlags As Reflection.FieldInfo = GetType(ButtonBase).GetField("text_format_flags", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Private Shared Sub pnss_ClipCaptions(ByVal parent As Control)
            For Each ctl As Control In parent.Controls
                Dim format As StringFormat = If(TypeOf ctl Is Label AndAlso labelFormat IsNot Nothing, TryCast(labelFormat.GetValue(ctl), StringFormat), Nothing)
                If format IsNot Nothing Then format.FormatFlags = format.FormatFlags And Not StringFormatFlags.LineLimit
                If TypeOf ctl Is ButtonBase AndAlso buttonFlags IsNot Nothing Then buttonFlags.SetValue(ctl, CType(buttonFlags.GetValue(ctl), TextFormatFlags) And Not TextFormatFlags.TextBoxControl)
                pnss_ClipCaptions(ctl)
            Next
        End Sub

        ' 業務画面の共通の初期設定: キーを先に画面が受け取るようにし、画面の中央に置く。
        Public Sub pfss_Magic(ByVal frm As Form)
            frm.KeyPreview = True
            pfss_Centering(frm)
        End Sub

        ' 画面 (作業領域) の中央に置く。
        Public Sub pfss_Centering(ByVal frm As Form)
            Dim area As Rectangle = Screen.FromControl(frm).WorkingArea
            frm.StartPosition = FormStartPosition.Manual
            frm.Location = New Point(area.Left + Math.Max(0, (area.Width - frm.Width) \ 2),
                                     area.Top + Math.Max(0, (area.Height - frm.Height) \ 2))
        End Sub
    End Class

    ' 起動画面 (処理中の表示にも使う)。最初の表示で２重起動を調べる。
    Public Class FMZ_0001
        Inherits BaseForm
        ' このプロセスが置いた２重起動防止の印 (実行ファイルの隣の <プログラム名>.ProcOpeningScreen、中身はプロセス ID)
        Private Shared s_Marker As String

        Public Sub New()
            Me.FormBorderStyle = FormBorderStyle.FixedSingle
            Me.ControlBox = False
            Me.ShowInTaskbar = False
            Me.StartPosition = FormStartPosition.CenterScreen
            Me.ClientSize = New Size(360, 100)
            Me.Text = Application.ProductName
            Dim lbl As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
                                       .Text = Application.ProductName & vbCrLf & "しばらくお待ちください。"}
            Me.Controls.Add(lbl)
        End Sub

        Public Sub ShowOpeningScreen()
            CheckSecondStart()
            Me.Show()
            Me.Refresh()
        End Sub

        ' 起動が済んだら印を消す (呼び出し側の Main のとおり)。
        Public Sub HideOpeningScreen()
            Me.Hide()
            If s_Marker IsNot Nothing Then File.Delete(s_Marker)
        End Sub

        ' 同じプログラムが既に動いていれば知らせて終わる。動いていなければ印 (プロセス ID と開始時刻) を置く。HideOpeningScreen か終了時に消す。
        Private Shared Sub CheckSecondStart()
            If s_Marker IsNot Nothing Then Return
            Dim self As Process = Process.GetCurrentProcess()
            s_Marker = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, AppName() & ".ProcOpeningScreen")
            Try
                If File.Exists(s_Marker) AndAlso IsRunning(File.ReadAllText(s_Marker), self.Id) Then
                    MessageService.DispMsg(Application.ProductName & " は既に起動しています。", MsgBoxStyle.Exclamation)
                    Environment.Exit(0)
                End If
                File.WriteAllText(s_Marker, self.Id & "," & self.StartTime.Ticks)
                AddHandler AppDomain.CurrentDomain.ProcessExit, Sub(sender, e) File.Delete(s_Marker)
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
                ' 印を置けない場所では調べられない: 起動は続ける。
                TraceLog.ErrorLog(CommonUtil.LoginUserId, ex)
            End Try
        End Sub

        ' 印のプロセスが今も動いているか (番号が他のプロセスに使い回されていれば開始時刻が違う)
        Private Shared Function IsRunning(ByVal marker As String, ByVal selfId As Integer) As Boolean
            Dim parts As String() = marker.Trim().Split(","c)
            Dim pid As Integer, ticks As Long
            If parts.Length <> 2 OrElse Not Integer.TryParse(parts(0), pid) OrElse Not Long.TryParse(parts(1), ticks) OrElse pid = selfId Then Return False
            Try
                Return Math.Abs((Process.GetProcessById(pid).StartTime - New Date(ticks)).TotalSeconds) < 1
            Catch ex As Exception When TypeOf ex Is ArgumentException OrElse TypeOf ex Is InvalidOperationException
                Return False
            End Try
        End Function
    End Class
End Namespace
