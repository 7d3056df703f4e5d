' Stand-in for PCBank.FBWCommon (the maker's common library), its form base and controls: BaseForm
' (base of the program's main screens) and PCBank.FBWCommon.Controls ftrLabel/ftrTextBox/ftrComboBox with the
' custom members the designer code sets (DisabledChangeColor, Offset, ComboReadOnly).
Option Strict Off
Option Explicit On

Namespace Global.PCBank.FBWCommon

    ''' <summary>メイン画面の基底フォーム</summary>
    Public Class BaseForm
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' 画面の起動処理（各メイン画面の Load から呼ばれる）。メイン画面は同じ大きさで切り替わるので、
        ''' 画面の中央に置く（子画面は cdz_Common.pfss_Centering で自ら中央に置く）。
        ''' </summary>
        Public Sub pfss_Magic(ByVal vro_Form As System.Windows.Forms.Form)
            Dim lvo_Area As Rectangle = Screen.PrimaryScreen.WorkingArea
            vro_Form.StartPosition = FormStartPosition.Manual
            vro_Form.Left = lvo_Area.Left + Math.Max((lvo_Area.Width - vro_Form.Width) \ 2, 0)
            vro_Form.Top = lvo_Area.Top + Math.Max((lvo_Area.Height - vro_Form.Height) \ 2, 0)
        End Sub

        ''' <summary>
        ''' 画面が Me.Hide() でモーダル表示を終えたとき、呼んだ画面を使用可に戻す（Windows では隠すだけで戻る）。
        ''' Mono の ShowDialog は他の画面を使用不可にし、DialogResult が決まって閉じたときにだけ戻すので、隠すだけで
        ''' 終えた画面の DialogResult を Cancel にする。
        ''' </summary>
        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Me.Modal AndAlso Not Me.Visible AndAlso Me.DialogResult = DialogResult.None Then Me.DialogResult = DialogResult.Cancel
        End Sub
    End Class
End Namespace

Namespace Global.PCBank.FBWCommon.Controls

    Public Class ftrLabel
        Inherits System.Windows.Forms.Label
    End Class

    Public Class ftrTextBox
        Inherits System.Windows.Forms.TextBox

        Private mb_DisabledChangeColor As Boolean
        Private mo_Offset As Point = Point.Empty
        Private mo_EnabledBackColor As Color = Color.Empty

        ''' <summary>True: 使用不可の間は背景を使用不可の色にし、使用可に戻すと元の色に戻す</summary>
        Public Property DisabledChangeColor As Boolean
            Get
                Return mb_DisabledChangeColor
            End Get
            Set(ByVal value As Boolean)
                mb_DisabledChangeColor = value
                pnss_SetColor()
            End Set
        End Property

        ''' <summary>配置位置のずれ。変えた分だけコントロールを動かす。</summary>
        Public Property Offset As Point
            Get
                Return mo_Offset
            End Get
            Set(ByVal value As Point)
                Me.Location = New Point(Me.Left + value.X - mo_Offset.X, Me.Top + value.Y - mo_Offset.Y)
                mo_Offset = value
            End Set
        End Property

        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            pnss_SetColor()
            MyBase.OnEnabledChanged(e)
        End Sub

        Private Sub pnss_SetColor()
            If Not Me.Enabled AndAlso mb_DisabledChangeColor Then
                If mo_EnabledBackColor.IsEmpty Then mo_EnabledBackColor = Me.BackColor
                Me.BackColor = SystemColors.Control
            ElseIf Not mo_EnabledBackColor.IsEmpty Then
                Me.BackColor = mo_EnabledBackColor
                mo_EnabledBackColor = Color.Empty
            End If
        End Sub
    End Class

    Public Class ftrComboBox
        Inherits System.Windows.Forms.ComboBox

        Private Const WM_LBUTTONDOWN As Integer = &H201
        Private Const WM_LBUTTONDBLCLK As Integer = &H203

        ''' <summary>True: 表示はそのままで、利用者は選択を変えられない（プログラムからは変えられる）</summary>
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

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            If ComboReadOnly Then Return
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub WndProc(ByRef m As Message)
            If ComboReadOnly AndAlso (m.Msg = WM_LBUTTONDOWN OrElse m.Msg = WM_LBUTTONDBLCLK) Then
                Me.Focus()
                Return
            End If
            MyBase.WndProc(m)
        End Sub
    End Class
End Namespace
