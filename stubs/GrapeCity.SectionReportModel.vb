' Stand-in for GrapeCity ActiveReports' report model (GrapeCity.ActiveReports.SectionReportModel): the sections
' and controls the report designers build, with the members the program sets and reads. Layout, borders and
' styles are only held; TextBox.Value formats Text, and each section can give its control texts as one line.
Option Strict Off
Option Explicit On

Namespace Global.GrapeCity.ActiveReports.SectionReportModel

    ''' <summary>
    ''' Holds only None and After, so After is 1 here; ActiveReports' NewPage also has Before and
    ''' BeforeAfter, with After as 2.
    ''' </summary>
    Public Enum NewPage
        None
        After
    End Enum

    ''' <summary>
    ''' Lacks GrandTotal, which ActiveReports' SummaryType has, so the numbers of the other members
    ''' differ from the library's.
    ''' </summary>
    Public Enum SummaryType
        None
        SubTotal
        PageTotal
        PageCount
    End Enum

    ''' <summary>
    ''' Lacks Group, which ActiveReports' SummaryRunning has between None and All, so All is 1 here
    ''' rather than 2.
    ''' </summary>
    Public Enum SummaryRunning
        None
        All
    End Enum

    Public Enum LineStyle
        Solid
        Transparent
    End Enum

    Public Class Border
        Public Property TopColor As System.Drawing.Color
        Public Property BottomColor As System.Drawing.Color
        Public Property LeftColor As System.Drawing.Color
        Public Property RightColor As System.Drawing.Color
        Public Property TopStyle As BorderLineStyle
        Public Property BottomStyle As BorderLineStyle
        Public Property LeftStyle As BorderLineStyle
        Public Property RightStyle As BorderLineStyle
    End Class

    Public MustInherit Class ARControl
        Public Property Name As String = ""
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public ReadOnly Property Border As New Border()

        ''' <summary>The text this control prints, Nothing for a control without text (lines, shapes).</summary>
        Friend Overridable ReadOnly Property PrintText As String
            Get
                Return Nothing
            End Get
        End Property
    End Class

    Public Class TextBox
        Inherits ARControl
        Implements System.ComponentModel.ISupportInitialize

        Private mo_Value As Object

        Public Property Text As String
        Public Property DataField As String = ""
        Public Property OutputFormat As String = ""
        Public Property Style As String
        Public Property CanGrow As Boolean = True
        Public Property MultiLine As Boolean = True
        Public Property SummaryType As SummaryType
        Public Property SummaryRunning As SummaryRunning
        Public Property SummaryGroup As String
        Public Property DistinctField As String

        ''' <summary>Setting Value sets Text: the value formatted with OutputFormat, or as the culture writes it.</summary>
        Public Property Value As Object
            Get
                Return mo_Value
            End Get
            Set(ByVal v As Object)
                mo_Value = v
                If v Is Nothing OrElse IsDBNull(v) Then
                    Text = ""
                ElseIf Not String.IsNullOrEmpty(OutputFormat) Then
                    Text = String.Format(Globalization.CultureInfo.CurrentCulture, "{0:" & OutputFormat & "}", v)
                Else
                    Text = Convert.ToString(v, Globalization.CultureInfo.CurrentCulture)
                End If
            End Set
        End Property

        Friend Overrides ReadOnly Property PrintText As String
            Get
                Return If(Text, "")
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return If(Text, "")
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class Label
        Inherits ARControl
        Implements System.ComponentModel.ISupportInitialize

        Public Property Text As String
        Public Property Style As String
        Public Property HyperLink As String
        Public Property MultiLine As Boolean = True

        ''' <summary>A label's value is its text.</summary>
        Public Property Value As Object
            Get
                Return Text
            End Get
            Set(ByVal v As Object)
                Text = If(v Is Nothing OrElse IsDBNull(v), "", Convert.ToString(v, Globalization.CultureInfo.CurrentCulture))
            End Set
        End Property

        Friend Overrides ReadOnly Property PrintText As String
            Get
                Return If(Text, "")
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return If(Text, "")
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class Line
        Inherits ARControl
        Public Property X1 As Single
        Public Property X2 As Single
        Public Property Y1 As Single
        Public Property Y2 As Single
        Public Property LineWeight As Single = 1
    End Class

    Public Class Shape
        Inherits ARControl
        Public Property RoundingRadius As Global.GrapeCity.ActiveReports.Controls.CornersRadius
        Public Property LineStyle As LineStyle
    End Class

    ''' <summary>A band of the report; the engine raises Format, then BeforePrint, then prints its controls.</summary>
    Public MustInherit Class Section
        Public Property Name As String = ""
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public Property CanGrow As Boolean = True
        Public Property KeepTogether As Boolean
        Public Property NewPage As NewPage
        Public ReadOnly Property Controls As New List(Of ARControl)

        Public Event Format As EventHandler
        Public Event BeforePrint As EventHandler

        Friend Sub OnFormat()
            RaiseEvent Format(Me, EventArgs.Empty)
        End Sub

        Friend Sub OnBeforePrint()
            RaiseEvent BeforePrint(Me, EventArgs.Empty)
        End Sub

        ''' <summary>"[name]" and name=text of each visible text control, tab separated, line breaks as spaces.</summary>
        Friend Function ToText() As String
            Dim wo_Text As New Text.StringBuilder("[" & Name & "]")
            For Each wo_Ctl As ARControl In Controls
                If wo_Ctl.Visible AndAlso wo_Ctl.PrintText IsNot Nothing Then
                    wo_Text.Append(vbTab).Append(wo_Ctl.Name).Append("=").Append(wo_Ctl.PrintText.Replace(vbCrLf, " ").Replace(vbLf, " ").Replace(vbCr, " "))
                End If
            Next
            Return wo_Text.ToString()
        End Function
    End Class

    Public Class Detail
        Inherits Section
        Public Property ColumnSpacing As Single
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

    Public Class GroupHeader
        Inherits Section
    End Class

    Public Class GroupFooter
        Inherits Section
    End Class
End Namespace
