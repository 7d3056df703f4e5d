' Stand-in for Microsoft.VisualBasic.Compatibility(.Data) (VB6 compatibility library, not on Mono):
' only the members the program calls, VB6.Format with the VB6 format strings the code passes.
Option Strict Off
Option Explicit On

Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Enum FormShowConstants
        Modeless = 0
        Modal = 1
    End Enum

    ''' <summary>Declared by the designer code for VB6 data binding; the program never uses it.</summary>
    Public Class MBindingCollection
    End Class

    Public Class FixedLengthString
        Private ReadOnly mi_Length As Integer
        Private ms_Value As String

        Public Sub New(ByVal MaxChars As Integer)
            mi_Length = MaxChars
            ms_Value = New String(" "c, MaxChars)
        End Sub

        Public Property Value As String
            Get
                Return ms_Value
            End Get
            Set(ByVal v As String)
                If v Is Nothing Then v = ""
                ms_Value = If(v.Length >= mi_Length, v.Substring(0, mi_Length), v.PadRight(mi_Length))
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return ms_Value
        End Function
    End Class

    Public Class ListBoxItem
        Public ItemString As String
        Public ItemData As Integer

        Public Sub New(ByVal ItemString As String, ByVal ItemData As Integer)
            Me.ItemString = ItemString
            Me.ItemData = ItemData
        End Sub

        Public Overrides Function ToString() As String
            Return ItemString
        End Function
    End Class

    Public Module Support

        ''' <summary>
        ''' This stub formats numbers and dates with the invariant culture and converts the VB6
        ''' style to a .NET format, unlike VB6.Format, which uses the current culture. Any
        ''' expression that is neither a date nor a number for the style comes back as plain CStr
        ''' text.
        ''' </summary>
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            If Expression Is Nothing OrElse IsDBNull(Expression) Then Return ""
            If Style Is Nothing OrElse Style = "" Then Return CStr(Expression)
            If Style.Trim("@"c) = "" Then
                Return CStr(Expression).PadLeft(Style.Length)
            End If
            If IsDateStyle(Style) AndAlso (TypeOf Expression Is Date OrElse (TypeOf Expression Is String AndAlso IsDate(Expression))) Then
                Return CDate(Expression).ToString(ToNetDateFormat(Style), Globalization.CultureInfo.InvariantCulture)
            End If
            If IsNumeric(Expression) Then
                Return CDec(Expression).ToString(Style.Replace("''", ""), Globalization.CultureInfo.InvariantCulture)
            End If
            Return CStr(Expression)
        End Function

        Private Function IsDateStyle(ByVal Style As String) As Boolean
            Return Style.IndexOfAny("0#".ToCharArray()) < 0 AndAlso Style.ToLower().IndexOfAny("ymdhns".ToCharArray()) >= 0
        End Function

        ''' <summary>VB6 date tokens (m after h = minutes, n = minutes, case-insensitive) to a .NET custom format.</summary>
        Private Function ToNetDateFormat(ByVal Style As String) As String
            Dim sb As New Text.StringBuilder()
            Dim afterHour As Boolean = False
            Dim i As Integer = 0
            Do While i < Style.Length
                Dim c As Char = Char.ToLower(Style(i))
                Dim n As Integer = 1
                Do While i + n < Style.Length AndAlso Char.ToLower(Style(i + n)) = c
                    n += 1
                Loop
                Select Case c
                    Case "y"c
                        sb.Append(If(n >= 3, "yyyy", "yy"))
                    Case "m"c
                        sb.Append(If(afterHour, If(n >= 2, "mm", "%m"), If(n >= 2, "MM", "%M")))
                    Case "n"c
                        sb.Append(If(n >= 2, "mm", "%m"))
                    Case "d"c
                        sb.Append(If(n >= 2, "dd", "%d"))
                    Case "h"c
                        sb.Append(If(n >= 2, "HH", "%H"))
                        afterHour = True
                    Case "s"c
                        sb.Append(If(n >= 2, "ss", "%s"))
                    Case Else
                        sb.Append("'").Append(Style.Substring(i, n).Replace("'", "")).Append("'")
                End Select
                If c <> "h"c AndAlso c <> ":"c AndAlso c <> "m"c Then afterHour = False
                i += n
            Loop
            Return sb.ToString()
        End Function

        Public Function GetItemData(ByVal Control As Control, ByVal Index As Integer) As Integer
            Dim item As Object = CType(Control, Object).Items(Index)
            Return If(TypeOf item Is ListBoxItem, CType(item, ListBoxItem).ItemData, 0)
        End Function

        Public Function GetItemString(ByVal Control As Control, ByVal Index As Integer) As String
            Return CType(Control, Object).Items(Index).ToString()
        End Function

        Public Sub SetItemData(ByVal Control As Control, ByVal Index As Integer, ByVal ItemData As Integer)
            Dim items As Object = CType(Control, Object).Items
            Dim item As Object = items(Index)
            If TypeOf item Is ListBoxItem Then
                CType(item, ListBoxItem).ItemData = ItemData
            Else
                items(Index) = New ListBoxItem(item.ToString(), ItemData)
            End If
        End Sub

        Public Sub SetDefault(ByVal btn As Button, ByVal [Default] As Boolean)
            Dim f As Form = btn.FindForm()
            If f Is Nothing Then Return
            If [Default] Then
                f.AcceptButton = btn
            ElseIf f.AcceptButton Is btn Then
                f.AcceptButton = Nothing
            End If
        End Sub

        ''' <summary>
        ''' The stub always uses 15 twips per pixel for all four conversions, unlike the
        ''' compatibility library, which takes the twips per pixel from the screen's resolution (15
        ''' only at 96 DPI).
        ''' </summary>
        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * 15
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * 15
        End Function

        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Return X / 15
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Return Y / 15
        End Function
    End Module
End Namespace
