' Stand-in for the maker's message service: numbered messages. The maker's catalogue of texts is not available,
' so a message reads "[id] arg1 arg2 ...". Test hook: Answers, LastMessageId, LastMessageText, Silent.
Namespace Global.FTRLibrary.PCBank.FBWCommon
    ''' <summary>
    ''' DispMsg chooses a Yes/No/Cancel, Yes/No or OK style from fixed ID lists and records the last
    ''' ID and text. Show then returns the next queued Answers value if there is one, else the first
    ''' button of the style in Silent mode, else the MsgBox result titled as set by MsgInit.
    ''' </summary>
    Public Class MessageService
        ' テスト用: 次の DispMsg はここから答えを取り、画面を出さない。
        Public Shared Answers As New Queue(Of Integer)
        ' テスト用: 最後に DispMsg/GetMsg が出した番号と文
        Public Shared LastMessageId As Integer
        Public Shared LastMessageText As String
        ' テスト用: True で、答えが無ければ画面を出さずに既定のボタン (OK/はい) を返す。ライブラリの画面も出さない。
        Public Shared Silent As Boolean

        ' 呼び出し元が はい/いいえ/キャンセル で分ける番号と、はい/いいえ で分ける番号。他は OK だけ。
        Private Shared ReadOnly YesNoCancelIds As Integer() = {4107}
        Private Shared ReadOnly YesNoIds As Integer() = {4015, 4019, 4031, 4054, 4059, 4064, 4074, 7003}
        Private Shared s_Title As String

        Public Shared Sub MsgInit()
            s_Title = Application.ProductName
        End Sub
        Public Shared Sub MsgEnd()
            s_Title = Nothing
        End Sub

        Public Shared Function GetMsg(ByVal id As Integer, ByVal ParamArray args() As String) As String
            Dim text As String = ("[" & id & "] " & If(args Is Nothing, "", String.Join(" ", args))).TrimEnd()
            LastMessageId = id
            LastMessageText = text
            Return text
        End Function

        Public Shared Function DispMsg(ByVal id As Integer, ByVal ParamArray args() As String) As Integer
            Dim style As MsgBoxStyle = MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation
            If Array.IndexOf(YesNoCancelIds, id) >= 0 Then
                style = MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question
            ElseIf Array.IndexOf(YesNoIds, id) >= 0 Then
                style = MsgBoxStyle.YesNo Or MsgBoxStyle.Question
            End If
            Return Show(GetMsg(id, args), style)
        End Function
        Public Shared Function DispMsg(ByVal text As String, ByVal style As Microsoft.VisualBasic.MsgBoxStyle) As Integer
            LastMessageId = 0
            LastMessageText = text
            Return Show(text, style)
        End Function
        Public Shared Function DispMsg(ByVal text As String, ByVal style As Integer) As Integer
            Return DispMsg(text, CType(style, MsgBoxStyle))
        End Function

        ' 箱を出し、押されたボタン (MsgBoxResult の値) を返す。
        Private Shared Function Show(ByVal text As String, ByVal style As MsgBoxStyle) As Integer
            If Answers.Count > 0 Then Return Answers.Dequeue()
            If Silent Then
                Select Case style And 7
                    Case MsgBoxStyle.YesNo, MsgBoxStyle.YesNoCancel
                        Return MsgBoxResult.Yes
                    Case MsgBoxStyle.AbortRetryIgnore
                        Return MsgBoxResult.Abort
                    Case MsgBoxStyle.RetryCancel
                        Return MsgBoxResult.Retry
                    Case Else
                        Return MsgBoxResult.Ok
                End Select
            End If
            Return CInt(MsgBox(text, style, If(s_Title, Application.ProductName)))
        End Function
    End Class
End Namespace
