' Stand-in for the maker's controls: ftrLabel, ftrTextBox (grey when disabled, position offset), ftrComboBox (read-only mode).
Namespace Global.FTRLibrary.PCBank.FBWCommon.Controls
    Public Class ftrLabel
        Inherits System.Windows.Forms.Label
    End Class

    Public Class ftrTextBox
        Inherits System.Windows.Forms.TextBox
        Private m_DisabledChangeColor As Boolean
        Private m_Offset As Point
        Private m_Greyed As Boolean
        Private m_EnabledBackColor As Color

        ' True: 使用不可の間は背景を灰色にし、使用可に戻すと元の色に戻す。
        Public Property DisabledChangeColor As Boolean
            Get
                Return m_DisabledChangeColor
            End Get
            Set(ByVal value As Boolean)
                m_DisabledChangeColor = value
                ApplyColor()
            End Set
        End Property

        ' 配置位置からのずれ: 変えた分だけ表示位置を動かす。
        Public Property Offset As Point
            Get
                Return m_Offset
            End Get
            Set(ByVal value As Point)
                Me.Location = New Point(Me.Left + value.X - m_Offset.X, Me.Top + value.Y - m_Offset.Y)
                m_Offset = value
            End Set
        End Property

        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            ApplyColor()
            MyBase.OnEnabledChanged(e)
        End Sub

        Private Sub ApplyColor()
            If m_DisabledChangeColor AndAlso Not Me.Enabled Then
                If Not m_Greyed Then
                    m_EnabledBackColor = Me.BackColor
                    m_Greyed = True
                    Me.BackColor = SystemColors.Control
                End If
            ElseIf m_Greyed Then
                m_Greyed = False
                Me.BackColor = m_EnabledBackColor
            End If
        End Sub
    End Class

    Public Class ftrComboBox
        Inherits System.Windows.Forms.ComboBox

        ' True: 利用者による入力・選択の変更 (キー、ホイール、一覧) を受け付けない。
        Public Property ComboReadOnly As Boolean

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If ComboReadOnly AndAlso e.KeyCode <> Keys.Tab Then
                e.Handled = True
                e.SuppressKeyPress = True
                Return
            End If
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If ComboReadOnly Then
                e.Handled = True
                Return
            End If
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            If ComboReadOnly AndAlso TypeOf e Is HandledMouseEventArgs Then
                CType(e, HandledMouseEventArgs).Handled = True
                Return
            End If
            MyBase.OnMouseWheel(e)
        End Sub

        Protected Overrides Sub OnDropDown(ByVal e As EventArgs)
            MyBase.OnDropDown(e)
            If ComboReadOnly Then Me.BeginInvoke(New MethodInvoker(Sub() Me.DroppedDown = False))
        End Sub
    End Class
End Namespace
