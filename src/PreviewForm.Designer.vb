Partial Class PreviewForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PreviewForm))
        Me.arvMain = New GrapeCity.ActiveReports.Viewer.Win.Viewer
        Me.SuspendLayout()
        '
        'arvMain
        '
        Me.arvMain.BackColor = System.Drawing.SystemColors.Control
        Me.arvMain.CurrentPage = 0
        resources.ApplyResources(Me.arvMain, "arvMain")
        Me.arvMain.Name = "arvMain"
        Me.arvMain.PreviewPages = 0
        Me.arvMain.Sidebar.ParametersPanel.ContextMenu = Nothing
        Me.arvMain.Sidebar.ParametersPanel.Width = 200
        Me.arvMain.Sidebar.SearchPanel.ContextMenu = Nothing
        Me.arvMain.Sidebar.SearchPanel.Width = 200
        Me.arvMain.Sidebar.ThumbnailsPanel.ContextMenu = Nothing
        Me.arvMain.Sidebar.ThumbnailsPanel.Width = 200
        Me.arvMain.Sidebar.ThumbnailsPanel.Zoom = 0.1
        Me.arvMain.Sidebar.TocPanel.ContextMenu = Nothing
        Me.arvMain.Sidebar.TocPanel.Expanded = True
        Me.arvMain.Sidebar.TocPanel.Width = 200
        Me.arvMain.Sidebar.Width = 200
        '
        'PreviewForm
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.arvMain)
        Me.Name = "PreviewForm"
        Me.ShowIcon = False
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents arvMain As GrapeCity.ActiveReports.Viewer.Win.Viewer
    Private WithEvents tsbSaveRdf As New System.Windows.Forms.ToolStripButton("保存")
    Private WithEvents tsbExport As New System.Windows.Forms.ToolStripButton("エクスポート")
End Class
