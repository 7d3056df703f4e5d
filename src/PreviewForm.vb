''' <summary>
''' Shows a report document in a viewer window that stays above other windows and lets the user save
''' it. The constructor hands the SectionDocument to the arvMain viewer and uses its Name as the
''' window title; on load, the tsbSaveRdf button is appended to the viewer's own toolbar. Saving
''' opens a dialog limited to .rdf files, adds the extension when it is missing, and asks before
''' overwriting an existing file; cancelling the dialog or declining the overwrite writes nothing.
''' </summary>
Public Class PreviewForm
    Public Sub New(ByVal doc As GrapeCity.ActiveReports.Document.SectionDocument)
        '    プレビュー展開時 出力データを引数に設定 
        InitializeComponent()
        TopMost = True
        arvMain.Document = doc
        Me.Text = doc.Name
    End Sub
    Private Sub PreviewForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        arvMain.Toolbar.ToolStrip.Items.Add(tsbSaveRdf)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub tsbExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbExport.Click
        ExportDocument()
    End Sub
    Private Sub tsbSaveRdf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSaveRdf.Click
        SaveDocument()
    End Sub
    Private Sub SaveDocument()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim sfd As New SaveFileDialog
        sfd.Title = "レポートドキュメントの保存"
        sfd.Filter = "レポートドキュメントフォーマット (*.rdf)|*.rdf"
        sfd.DefaultExt = "rdf"
        sfd.AddExtension = True
        If sfd.ShowDialog(Me) = DialogResult.OK Then
            If IO.File.Exists(sfd.FileName) Then
                If MessageBox.Show(Me, "上書きしてもよろしいですか？", "上書き", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
            End If
            arvMain.Document.Save(sfd.FileName)
        End If

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ExportDocument()
    End Sub
    Private Sub mnuExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ExportDocument()
    End Sub
    Private Sub mnuSaveDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SaveDocument()
    End Sub
End Class
