' Stand-in for GrapeCity ActiveReports' Windows viewer (GrapeCity.ActiveReports.Viewer.Win.Viewer): a control that
' shows a report document's pages as text and shows them again each time the report runs into that document,
' under a tool strip that the caller adds its buttons to.
' The sidebar settings the designer makes are only held.
Option Strict Off
Option Explicit On

Namespace Global.GrapeCity.ActiveReports.Viewer.Win

    Public Class SidebarPanel
        Public Property ContextMenu As Object
        Public Property Width As Integer
        Public Property Zoom As Double
        Public Property Expanded As Boolean
    End Class

    Public Class ViewerSidebar
        Public Property Width As Integer
        Public ReadOnly Property ParametersPanel As New SidebarPanel()
        Public ReadOnly Property SearchPanel As New SidebarPanel()
        Public ReadOnly Property ThumbnailsPanel As New SidebarPanel()
        Public ReadOnly Property TocPanel As New SidebarPanel()
    End Class

    Public Class ViewerToolbar
        Public ReadOnly Property ToolStrip As New System.Windows.Forms.ToolStrip()
    End Class

    Public Class Viewer
        Inherits System.Windows.Forms.UserControl

        Private WithEvents mo_Document As Global.GrapeCity.ActiveReports.Document.SectionDocument
        Private ReadOnly mo_Pages As New System.Windows.Forms.TextBox()

        Public Property CurrentPage As Integer
        Public Property PreviewPages As Integer
        Public ReadOnly Property Sidebar As New ViewerSidebar()
        Public ReadOnly Property Toolbar As New ViewerToolbar()

        Public Sub New()
            mo_Pages.Multiline = True
            mo_Pages.ReadOnly = True
            mo_Pages.WordWrap = False
            mo_Pages.TabStop = False
            mo_Pages.ScrollBars = System.Windows.Forms.ScrollBars.Both
            mo_Pages.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericMonospace, 9)
            mo_Pages.Dock = System.Windows.Forms.DockStyle.Fill
            Controls.Add(mo_Pages)
            Controls.Add(Toolbar.ToolStrip)
            Dock = System.Windows.Forms.DockStyle.Fill
        End Sub

        ''' <summary>The document shown; its pages are shown again whenever it changes.</summary>
        Public Property Document As Global.GrapeCity.ActiveReports.Document.SectionDocument
            Get
                Return mo_Document
            End Get
            Set(ByVal value As Global.GrapeCity.ActiveReports.Document.SectionDocument)
                mo_Document = value
                pnss_Show()
            End Set
        End Property

        Private Sub mo_Document_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles mo_Document.Changed
            pnss_Show()
        End Sub

        Private Sub pnss_Show()
            mo_Pages.Text = If(mo_Document Is Nothing, "", mo_Document.ToText())
            mo_Pages.Select(0, 0)
        End Sub
    End Class
End Namespace
