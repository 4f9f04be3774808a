' Stand-in for the maker's library dialogs: FMZ_0002 calendar, FMZ_0005 sort order, FMZ_0007 bank/branch search,
' FMZ_0012 administrator key. Built in code; not shown while MessageService.Silent is set (they then return Cancel).
Imports Mono.Data.Sqlite
Namespace Global.FTRLibrary.PCBank.FBWCommon
    Friend Module mdlDialog
        ' 小さな固定枠のダイアログにし、下に OK / キャンセル を並べる。
        Friend Sub pfss_DialogFrame(ByVal frm As Form, ByVal title As String, ByVal width As Integer, ByVal top As Integer,
                                   ByVal onOk As EventHandler, ByVal onCancel As EventHandler)
            frm.Text = title
            frm.FormBorderStyle = FormBorderStyle.FixedDialog
            frm.MaximizeBox = False
            frm.MinimizeBox = False
            frm.ShowInTaskbar = False
            frm.StartPosition = FormStartPosition.CenterScreen
            Dim ok As New Button With {.Text = "OK", .Location = New Point(width - 176, top), .Size = New Size(80, 26)}
            Dim cancel As New Button With {.Text = "キャンセル", .Location = New Point(width - 88, top), .Size = New Size(80, 26)}
            AddHandler ok.Click, onOk
            AddHandler cancel.Click, onCancel
            frm.Controls.Add(ok)
            frm.Controls.Add(cancel)
            frm.AcceptButton = ok
            frm.CancelButton = cancel
            frm.ClientSize = New Size(width, top + 34)
        End Sub
    End Module

    ' カレンダー入力: ButtonResult 1 = OK (SelectedDate に選んだ日)、2 = キャンセル
    Public Class FMZ_0002
        Inherits BaseForm
        Private Shared s_Instance As FMZ_0002
        Private ReadOnly m_Calendar As New MonthCalendar With {.Location = New Point(8, 8), .MaxSelectionCount = 1}
        Public Property SelectedDate As Date
        Public Property ButtonResult As Integer

        Public Shared ReadOnly Property Instance As FMZ_0002
            Get
                If s_Instance Is Nothing OrElse s_Instance.IsDisposed Then s_Instance = New FMZ_0002()
                Return s_Instance
            End Get
        End Property

        Public Sub New()
            Me.Controls.Add(m_Calendar)
            pfss_DialogFrame(Me, "カレンダー", Math.Max(m_Calendar.Width + 16, 192), m_Calendar.Bottom + 8, AddressOf OK_Click, AddressOf Cancel_Click)
        End Sub

        Public Sub ShowCalendarInput()
            ButtonResult = 2
            m_Calendar.SetDate(Today)
            If Not MessageService.Silent Then Me.ShowDialog()
        End Sub

        Private Sub OK_Click(ByVal sender As Object, ByVal e As EventArgs)
            SelectedDate = m_Calendar.SelectionStart.Date
            ButtonResult = 1
            Me.DialogResult = DialogResult.OK
        End Sub
        Private Sub Cancel_Click(ByVal sender As Object, ByVal e As EventArgs)
            ButtonResult = 2
            Me.DialogResult = DialogResult.Cancel
        End Sub
    End Class

    ' 並び順の選択: SortIndex は選んだ順の番号 (種類 1 = 給与・賞与の明細、3 = 個人住民税の明細)。ButtonResult 1 = OK、2 = キャンセル
    Public Class FMZ_0005
        Inherits BaseForm
        Private ReadOnly m_Options As New List(Of RadioButton)
        Public Property SortIndex As Integer
        Public Property ButtonResult As Integer

        Public Sub New(ByVal kind As Integer)
            Dim names As String()
            If kind = 3 Then
                names = {"入力順", "市町村コード・指定番号順", "異動コード・市町村コード順"}
            Else
                names = {"入力順", "銀行・支店・カナ氏名順", "銀行・支店・社員コード順", "カナ氏名順", "社員コード順"}
            End If
            For i As Integer = 0 To names.Length - 1
                Dim rb As New RadioButton With {.Text = names(i), .Location = New Point(16, 12 + i * 26), .AutoSize = True}
                m_Options.Add(rb)
                Me.Controls.Add(rb)
            Next
            pfss_DialogFrame(Me, "並び順", 280, 16 + names.Length * 26, AddressOf OK_Click, AddressOf Cancel_Click)
        End Sub

        Public Sub ShowSort()
            ButtonResult = 2
            If SortIndex >= 0 AndAlso SortIndex < m_Options.Count Then m_Options(SortIndex).Checked = True
            If Not MessageService.Silent Then Me.ShowDialog()
        End Sub

        Private Sub OK_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim i As Integer = m_Options.FindIndex(Function(rb) rb.Checked)
            If i < 0 Then Return
            SortIndex = i
            ButtonResult = 1
            Me.DialogResult = DialogResult.OK
        End Sub
        Private Sub Cancel_Click(ByVal sender As Object, ByVal e As EventArgs)
            ButtonResult = 2
            Me.DialogResult = DialogResult.Cancel
        End Sub
    End Class

    ' 金融機関の検索: 銀行TBL (銀行コード, 銀行名カナ, 銀行名漢字) と 支店TBL (銀行コード, 支店コード, 支店名カナ, 支店名漢字) を
    ' KinyuDBPath の SQLite ファイルから引く。ButtonResult 0 = 選ばず、1 = 銀行だけ、2 = 銀行と支店
    Public Class FMZ_0007
        Inherits BaseForm
        ' 金融機関データベース (pfss_OpenKinyuDB が設定する)
        Public Shared Property KinyuDBPath As String
        Private Shared s_Instance As FMZ_0007
        Private ReadOnly m_UserId As String
        Private ReadOnly m_Find As New TextBox With {.Location = New Point(96, 10), .Size = New Size(200, 23)}
        Private ReadOnly m_Banks As New ListBox With {.Location = New Point(8, 44), .Size = New Size(230, 260), .DisplayMember = "表示"}
        Private ReadOnly m_Branches As New ListBox With {.Location = New Point(246, 44), .Size = New Size(230, 260), .DisplayMember = "表示"}
        Public Property ButtonResult As Integer
        Public Property BankCode As String
        Public Property BankNameKana As String
        Public Property BankNameKanji As String
        Public Property BranchCode As String
        Public Property BranchNameKana As String
        Public Property BranchNameKanji As String

        Public Shared ReadOnly Property Instance As FMZ_0007
            Get
                If s_Instance Is Nothing OrElse s_Instance.IsDisposed Then s_Instance = New FMZ_0007(1, 0, CommonUtil.LoginUserId)
                Return s_Instance
            End Get
        End Property

        ' 最後に作った画面が Instance になる。
        Public Sub New(ByVal kind As Integer, ByVal mode As Integer, ByVal userId As String)
            m_UserId = userId
            Dim lbl As New Label With {.Text = "コード/カナ", .Location = New Point(8, 13), .AutoSize = True}
            Dim find As New Button With {.Text = "検索", .Location = New Point(304, 9), .Size = New Size(70, 25)}
            AddHandler find.Click, AddressOf Find_Click
            AddHandler m_Banks.SelectedIndexChanged, AddressOf Banks_SelectedIndexChanged
            Me.Controls.AddRange(New Control() {lbl, m_Find, find, m_Banks, m_Branches})
            pfss_DialogFrame(Me, "金融機関検索", 484, 312, AddressOf OK_Click, AddressOf Cancel_Click)
            s_Instance = Me
        End Sub

        Public Sub ShowSelectBankBranch()
            ButtonResult = 0
            If Not MessageService.Silent Then Me.ShowDialog()
        End Sub

        ' 銀行コードか銀行名カナの先頭で探す。
        Private Sub Find_Click(ByVal sender As Object, ByVal e As EventArgs)
            m_Branches.DataSource = Nothing
            m_Banks.DataSource = Query("SELECT 銀行コード, 銀行名カナ, 銀行名漢字, 銀行コード || ' ' || IFNULL(銀行名カナ, '') AS 表示 FROM 銀行TBL " &
                                       "WHERE 銀行コード LIKE @p0 || '%' OR 銀行名カナ LIKE @p0 || '%' ORDER BY 銀行コード", m_Find.Text.Trim())
        End Sub

        Private Sub Banks_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim bank As DataRowView = TryCast(m_Banks.SelectedItem, DataRowView)
            If bank Is Nothing Then Return
            m_Branches.DataSource = Query("SELECT 支店コード, 支店名カナ, 支店名漢字, 支店コード || ' ' || IFNULL(支店名カナ, '') AS 表示 FROM 支店TBL " &
                                          "WHERE 銀行コード = @p0 ORDER BY 支店コード", bank("銀行コード"))
            m_Branches.SelectedIndex = -1
        End Sub

        Private Function Query(ByVal sql As String, ByVal value As Object) As DataTable
            Dim dt As New DataTable()
            If String.IsNullOrEmpty(KinyuDBPath) OrElse Not IO.File.Exists(KinyuDBPath) Then
                TraceLog.ErrorLog(m_UserId, "金融機関データベースがありません: " & KinyuDBPath)
                MessageService.DispMsg("金融機関データベースが見つかりません。", MsgBoxStyle.Exclamation)
                Return dt
            End If
            Using cn As New SqliteConnection("Data Source=" & KinyuDBPath & ";Version=3;")
                cn.Open()
                Using cmd As New SqliteCommand(sql, cn)
                    cmd.Parameters.AddWithValue("@p0", value)
                    Using da As New SqliteDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
            Return dt
        End Function

        Private Sub OK_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim bank As DataRowView = TryCast(m_Banks.SelectedItem, DataRowView)
            If bank Is Nothing Then Return
            BankCode = bank("銀行コード") & ""
            BankNameKana = bank("銀行名カナ") & ""
            BankNameKanji = bank("銀行名漢字") & ""
            Dim branch As DataRowView = TryCast(m_Branches.SelectedItem, DataRowView)
            If branch Is Nothing Then
                BranchCode = "" : BranchNameKana = "" : BranchNameKanji = ""
                ButtonResult = 1
            Else
                BranchCode = branch("支店コード") & ""
                BranchNameKana = branch("支店名カナ") & ""
                BranchNameKanji = branch("支店名漢字") & ""
                ButtonResult = 2
            End If
            Me.DialogResult = DialogResult.OK
        End Sub
        Private Sub Cancel_Click(ByVal sender As Object, ByVal e As EventArgs)
            ButtonResult = 0
            Me.DialogResult = DialogResult.Cancel
        End Sub
    End Class

    ' 管理者キーの入力: 入れたキーが KanriKey と一致したときだけ OK。キーが空 (復号できない) なら決して OK にならない。
    Public Class FMZ_0012
        Inherits BaseForm
        Public Enum ButtonResultType
            OK = 1
            Cancel = 2
        End Enum
        Private Shared s_Instance As FMZ_0012
        Private ReadOnly m_Key As New TextBox With {.Location = New Point(110, 14), .Size = New Size(150, 23), .PasswordChar = "*"c}
        Public Property KanriKey As String
        Public Property ButtonResult As ButtonResultType

        Public Shared ReadOnly Property Instance As FMZ_0012
            Get
                If s_Instance Is Nothing OrElse s_Instance.IsDisposed Then s_Instance = New FMZ_0012()
                Return s_Instance
            End Get
        End Property

        Public Sub New()
            Me.Controls.Add(New Label With {.Text = "管理者キー", .Location = New Point(12, 17), .AutoSize = True})
            Me.Controls.Add(m_Key)
            pfss_DialogFrame(Me, "管理者キー入力", 272, 48, AddressOf OK_Click, AddressOf Cancel_Click)
        End Sub

        Public Sub ShowKanriKeyInput()
            ButtonResult = ButtonResultType.Cancel
            m_Key.Text = ""
            If Not MessageService.Silent Then Me.ShowDialog()
        End Sub

        Private Sub OK_Click(ByVal sender As Object, ByVal e As EventArgs)
            If Not String.IsNullOrEmpty(KanriKey) AndAlso m_Key.Text = KanriKey Then
                ButtonResult = ButtonResultType.OK
                Me.DialogResult = DialogResult.OK
            Else
                MessageService.DispMsg("管理者キーが正しくありません。", MsgBoxStyle.Exclamation)
                m_Key.Text = ""
                m_Key.Focus()
            End If
        End Sub
        Private Sub Cancel_Click(ByVal sender As Object, ByVal e As EventArgs)
            ButtonResult = ButtonResultType.Cancel
            Me.DialogResult = DialogResult.Cancel
        End Sub
    End Class
End Namespace
