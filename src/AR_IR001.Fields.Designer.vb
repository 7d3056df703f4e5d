Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class AR_IR001
    Inherits GrapeCity.ActiveReports.SectionReport

#Region "デザイナ生成コード"

    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents otxt_UketoriBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_UketoriAfter As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_GinkouNumBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_GinkouNumAfter As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_GinkouBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_GinkouAfter As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_ShitenNumBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_ShitenNumAfter As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_ShitenBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_ShitenAfter As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_KamokuBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_KamokuAfter As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_FurikomiKin As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Uketori1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line13 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line14 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_Uketori2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line15 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_FunouJiyu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Syori As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line16 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_FurikomiBi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line17 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line18 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line19 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_KozaNumBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_KozaNumAfter As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line20 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents olbl_Title As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_001 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_CurPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_TotalPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_PageCount As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Kouza As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Irai As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_KaisyaCode As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_UketoriBefore As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_UketoriAfter As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_GinkouBefore As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_GinkouAfter As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_ShitenBefore As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_ShitenAfter As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_KamokuBefore As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_KamokuAfter As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_KouzaNumBefore As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_KouzaNumAfter As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_FurikomiKin As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_UketoriNum As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_FunouJiyu As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Syori As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_FurikomiBi As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_GinkouCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Ginkou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_ShitenCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Shiten As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Irai As GrapeCity.ActiveReports.SectionReportModel.TextBox

#End Region

End Class
