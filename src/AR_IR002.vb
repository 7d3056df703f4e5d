' Declares the controls of an ActiveReports section report (lines, text boxes, labels, a shape, a
' page footer and a group header and footer pair), plus private state fields. Each control field
' is Friend WithEvents, so code in the same assembly can set its values and a Handles clause can
' bind to its events.
Option Explicit On

Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class AR_IR002
    Inherits GrapeCity.ActiveReports.SectionReport

    Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_GinkouCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Ginkou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_ShitenCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Shiten As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Irai As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Kamoku As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_KozaNum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_KaisyaCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olbl_NyukinBi As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_TousyoKaisyaCode As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_TousyoFrikomiBi As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' A page footer section prints at the bottom of every page, so any control placed in it
    ''' repeats once per page.
    ''' </summary>
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents Shape3 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents olbl_MeisaiKen As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_GoukeiKin As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_MeisaiKen As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_GoukeiKin As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' A GroupHeader and GroupFooter pair brackets the detail rows of one group, and the footer
    ''' prints after that group's last detail row.
    ''' </summary>
    Friend WithEvents GroupHeaderDmy As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooterDmy As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents olbl_PrintEnd As GrapeCity.ActiveReports.SectionReportModel.Label

    Private _tag As String
    ''' <summary>
    ''' These Integer fields start at zero for each new report instance and, being fields, keep
    ''' their values across section events during one run.
    ''' </summary>
    Private RecordCount As Integer
    Private RowNumber As Integer
    Private RecordMax As Integer

End Class
