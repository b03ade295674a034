Imports CrystalDecisions.CrystalReports.Engine

' The material request printout: the request's header once, then its lines.
Public Class rptProjectRequest
    Inherits ReportClass

    Public Sub New()
        Title = "Material Request"
        Database.Tables.Add(New Table("dbo.sprRptProjectRequest"))
        ParameterNames = {"@INDEXER"}
        HeaderFields = {"TRANSNO", "TRANSDATE", "CONTRACTNAME", "LOCATION", "REQUESTTO", "REQUESTEDBY", "RECOMMENDEDBY", "REMARKS"}
    End Sub

End Class
