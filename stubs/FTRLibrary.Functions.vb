' Stand-in for the maker's DB wrapper (FTRLibrary.PCBank.FBWCommon.DB), part 4 of 4: the Jet functions the
' program's SQL calls that SQLite lacks (or has with another meaning: its format() is printf), as SQLite user
' functions.
Option Strict Off
Option Explicit On

Imports System.Globalization
Imports Mono.Data.Sqlite
Imports Microsoft.VisualBasic.Compatibility

Namespace Global.FTRLibrary.PCBank.FBWCommon.DB

    Friend Module JetFunctions
        Private registered As Boolean

        Public Sub Register()
            If registered Then Return
            SqliteFunction.RegisterFunction(GetType(JetFormat1))
            SqliteFunction.RegisterFunction(GetType(JetFormat2))
            SqliteFunction.RegisterFunction(GetType(JetVal))
            SqliteFunction.RegisterFunction(GetType(JetFirst))
            registered = True
        End Sub

        ''' <summary>An SQLite value as Jet would hand it to a function: stored date text is a date.</summary>
        Public Function JetValue(ByVal v As Object) As Object
            If TypeOf v Is String Then
                Dim d As DateTime
                If DateTime.TryParseExact(CStr(v), "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
            End If
            Return v
        End Function

        ''' <summary>Jet's Format(value, style): Null stays Null; a date without style is the short date (2024/03/05).</summary>
        Public Function JetFormat(ByVal v As Object, ByVal style As Object) As Object
            If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
            v = JetValue(v)
            Dim s As String = If(style Is Nothing OrElse IsDBNull(style), "", CStr(style))
            If s = "" AndAlso TypeOf v Is DateTime Then Return JetSql.DisplayDate(CDate(v))
            Return VB6.Format(v, s)
        End Function
    End Module

    <SqliteFunction(Name:="Format", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetFormat1
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return JetFormat(args(0), "")
        End Function
    End Class

    <SqliteFunction(Name:="Format", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class JetFormat2
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return JetFormat(args(0), args(1))
        End Function
    End Class

    ''' <summary>Val(text): the leading number of the text, 0 if none; Null stays Null.</summary>
    <SqliteFunction(Name:="Val", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetVal
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(0)) OrElse args(0) Is Nothing Then Return DBNull.Value
            Dim d As Double = Conversion.Val(CStr(args(0)))
            If d = Math.Floor(d) AndAlso Math.Abs(d) < 9.0E+18 Then Return CLng(d)
            Return d
        End Function
    End Class

    ''' <summary>First(x): the value of the first row of the group.</summary>
    <SqliteFunction(Name:="First", Arguments:=1, FuncType:=FunctionType.Aggregate)>
    Friend Class JetFirst
        Inherits SqliteFunction
        Public Overrides Sub [Step](ByVal args() As Object, ByVal stepNumber As Integer, ByRef contextData As Object)
            If stepNumber = 1 Then contextData = New Object() {args(0)}
        End Sub
        Public Overrides Function Final(ByVal contextData As Object) As Object
            If contextData Is Nothing Then Return DBNull.Value
            Return CType(contextData, Object())(0)
        End Function
    End Class
End Namespace
