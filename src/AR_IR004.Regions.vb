Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document


Partial Public Class AR_IR004
    Inherits GrapeCity.ActiveReports.SectionReport

#Region "プロパティ - Detail"
#End Region

#Region "プロパティ - PageHeader"
#End Region

#Region "プロパティ - PageFooter"
#End Region

End Class
