<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptRetirePayLiability
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    'Crystal Reports needs this declaration for the Crystal Visual Designer.
    'It can be modified using the Crystal Visual Designer.
    'Do not modify it using the code editor.
    Private Groups As CrystalDecisions.CrystalReports.Engine.Groups
    Private ReportFooterSection2 As CrystalDecisions.CrystalReports.Engine.Section
    Private _Report_Properties As CrystalDecisions.CrystalReports.Engine.FieldObject
    Private _Company_Name As CrystalDecisions.CrystalReports.Engine.FieldObject
    Private _Formulas_Period As CrystalDecisions.CrystalReports.Engine.FieldObject
    Private _Employer_SSAN1 As CrystalDecisions.CrystalReports.Engine.FieldObject
    Private _Employer_SSAN2 As CrystalDecisions.CrystalReports.Engine.FieldObject
    Private _ReportFooterImpl_SSN As CrystalDecisions.CrystalReports.Engine.FieldObject
End Class
