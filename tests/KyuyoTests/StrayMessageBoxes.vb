' 思わぬ MsgBox の見張り: 両テストプロジェクトがアセンブリ属性として付ける（TelmezaTests はこのファイルを取り込む）。
Imports System.Linq
Imports System.Reflection

''' <summary>
''' 思わぬ MsgBox（画面の Catch が出す）はテストを待たせずに閉じ、そのテストを中身とともに失敗にする。
''' </summary>
Public Class StrayMessageBoxes
    Inherits Xunit.Sdk.BeforeAfterTestAttribute
    ''' <summary>
    ''' Messages of the boxes closed during the current test, as "title: text". Before clears the
    ''' list and After checks it is empty. In the Telmeza tests, Tm.Stray is this same list.
    ''' </summary>
    Friend Shared ReadOnly Stray As New List(Of String)
    Private Shared Guarded As Boolean

    Public Overrides Sub Before(ByVal methodUnderTest As MethodInfo)
        ' Guarded keeps the Idle handler attached only once per process, however many tests run
        ' Before.
        If Not Guarded Then AddHandler Application.Idle, AddressOf CloseStrayBoxes
        Guarded = True
        Stray.Clear()
    End Sub

    Public Overrides Sub After(ByVal methodUnderTest As MethodInfo)
        Assert.Empty(Stray)
    End Sub

    Private Shared Sub CloseStrayBoxes(ByVal s As Object, ByVal e As EventArgs)
        ' OpenForms is copied with ToArray because closing a form while looping over the live
        ' collection would change it.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If f.GetType().Name = "MessageBoxForm" Then
                ' The box is matched by the runtime's type name, and its text is read from the
                ' private msgbox_text field by reflection.
                Stray.Add(f.Text & ": " & CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                f.Close()
            End If
        Next
    End Sub
End Class
