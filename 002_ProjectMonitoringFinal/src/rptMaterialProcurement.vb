Imports CrystalDecisions.CrystalReports.Engine

' The material procurement report: the material lines of the tasks the user picked in frmJobTaskLookup.
Public Class rptMaterialProcurement
    Inherits ReportClass

    Public Sub New()
        Title = "Material Procurement"
        Database.Tables.Add(New Table("dbo.sprRptMaterialProcurement"))
        ParameterNames = {"@PROJECT_INDEXER", "@USER_INDEXER", "FROM", "TO", "PROJECTNAME"}
    End Sub

End Class
