Option Explicit On
Option Strict Off
#Region "ARに統合されているレポートは以下の記述が必要"
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section

#End Region

Imports GrapeCity.ActiveReports.SectionReportModel

Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Partial Public Class AR_IR005
	Inherits GrapeCity.ActiveReports.SectionReport
	''' <summary> Detail </summary>
	Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
	''' <summary> otxt_UketoriBefore </summary>
	Friend WithEvents otxt_UketoriBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> Line9 </summary>
	Friend WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> otxt_GinkouNumBefore </summary>
	Friend WithEvents otxt_GinkouNumBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> otxt_GinkouBefore </summary>
	Friend WithEvents otxt_GinkouBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> otxt_ShitenNumBefore </summary>
	Friend WithEvents otxt_ShitenNumBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> otxt_ShitenBefore </summary>
	Friend WithEvents otxt_ShitenBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> Line11 </summary>
	Friend WithEvents Line11 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> otxt_KamokuBefore </summary>
	Friend WithEvents otxt_KamokuBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> otxt_FurikomiKin </summary>
	Friend WithEvents otxt_FurikomiKin As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> otxt_Uketori1 </summary>
	Friend WithEvents otxt_Uketori1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> Line13 </summary>
	Friend WithEvents Line13 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> Line14 </summary>
	Friend WithEvents Line14 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> otxt_Uketori2 </summary>
	Friend WithEvents otxt_Uketori2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> Line15 </summary>
	Friend WithEvents Line15 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> otxt_FunouJiyu </summary>
	Friend WithEvents otxt_FunouJiyu As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> otxt_Syori </summary>
	Friend WithEvents otxt_Syori As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> Line16 </summary>
	Friend WithEvents Line16 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> Line17 </summary>
	Friend WithEvents Line17 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> Line18 </summary>
	Friend WithEvents Line18 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> Line19 </summary>
	Friend WithEvents Line19 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> otxt_KozaNumBefore </summary>
	Friend WithEvents otxt_KozaNumBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> Line20 </summary>
	Friend WithEvents Line20 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> Line27 </summary>
	Friend WithEvents Line27 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> Line23 </summary>
	Friend WithEvents Line23 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> otxt_TousyoKaisyaCode </summary>
	Friend WithEvents otxt_TousyoKaisyaCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> otxt_TousyoFurikomiBi </summary>
	Friend WithEvents otxt_TousyoFurikomiBi As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> otxt_NyukinBi </summary>
	Friend WithEvents otxt_NyukinBi As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> PageHeader </summary>
	Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
	''' <summary> olbl_Title </summary>
	Friend WithEvents olbl_Title As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> olbl_001 </summary>
	Friend WithEvents olbl_001 As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> otxt_CurPage </summary>
	Friend WithEvents otxt_CurPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> otxt_TotalPage </summary>
	Friend WithEvents otxt_TotalPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> olbl_PageCount </summary>
	Friend WithEvents olbl_PageCount As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> olbl_Kouza </summary>
	Friend WithEvents olbl_Kouza As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> olbl_Irai </summary>
	Friend WithEvents olbl_Irai As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> olbl_KaisyaCode </summary>
	Friend WithEvents olbl_KaisyaCode As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> Shape1 </summary>
	Friend WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
	''' <summary> olbl_UketoriBefore </summary>
	Friend WithEvents olbl_UketoriBefore As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> olbl_GinkouBefore </summary>
	Friend WithEvents olbl_GinkouBefore As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> olbl_ShitenBefore </summary>
	Friend WithEvents olbl_ShitenBefore As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> olbl_KamokuBefore </summary>
	Friend WithEvents olbl_KamokuBefore As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> olbl_KouzaNumBefore </summary>
	Friend WithEvents olbl_KouzaNumBefore As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> olbl_FurikomiKin </summary>
	Friend WithEvents olbl_FurikomiKin As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> olbl_UketoriNum </summary>
	Friend WithEvents olbl_UketoriNum As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> olbl_FunouJiyu </summary>
	Friend WithEvents olbl_FunouJiyu As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> olbl_Syori </summary>
	Friend WithEvents olbl_Syori As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> Line1 </summary>
	Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> Line3 </summary>
	Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> Line5 </summary>
	Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> Line6 </summary>
	Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> Line7 </summary>
	Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> Line8 </summary>
	Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> otxt_GinkouCode </summary>
	Friend WithEvents otxt_GinkouCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> otxt_Ginkou </summary>
	Friend WithEvents otxt_Ginkou As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> otxt_ShitenCode </summary>
	Friend WithEvents otxt_ShitenCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> otxt_Shiten </summary>
	Friend WithEvents otxt_Shiten As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> otxt_Irai </summary>
	Friend WithEvents otxt_Irai As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> otxt_Kamoku </summary>
	Friend WithEvents otxt_Kamoku As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> otxt_KozaNum </summary>
	Friend WithEvents otxt_KozaNum As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> otxt_KaisyaCode </summary>
	Friend WithEvents otxt_KaisyaCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> Line25 </summary>
	Friend WithEvents Line25 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> Line26 </summary>
	Friend WithEvents Line26 As GrapeCity.ActiveReports.SectionReportModel.Line
	''' <summary> olbl_NyuukinBi </summary>
	Friend WithEvents olbl_NyuukinBi As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> olbl_TousyoKaisyaCode </summary>
	Friend WithEvents olbl_TousyoKaisyaCode As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> olbl_TousyoFurikomiBi </summary>
	Friend WithEvents olbl_TousyoFurikomiBi As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> olbl_FurikomiMemo </summary>
	Friend WithEvents olbl_FurikomiMemo As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> olbl_Status </summary>
	Friend WithEvents olbl_Status As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary> otxt_FurikomiMemo </summary>
	Friend WithEvents otxt_FurikomiMemo As GrapeCity.ActiveReports.SectionReportModel.TextBox
	''' <summary> otxt_Status </summary>
	Friend WithEvents otxt_Status As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
