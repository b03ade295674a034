Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frmrptProjectRequest
    ' The INDEXER of the tblRequestsMaster row to print; callers set it before Show.
    Public sIndexer As String

    Private Sub frmrptProjectRequest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oRpt As New rptProjectRequest

        ' Every table of the report gets the same server, database and login from the settings.
        Dim oCInfo As New ConnectionInfo
        With oCInfo
            .DatabaseName = My.Settings.DB
            .ServerName = My.Settings.SERVER
            .UserID = My.Settings.USER
            .Password = My.Settings.PWD
        End With

        Dim oTable As CrystalDecisions.CrystalReports.Engine.Table
        Dim oLInfo As TableLogOnInfo

        For Each oTable In oRpt.Database.Tables
            oLInfo = oTable.LogOnInfo
            oLInfo.ConnectionInfo = oCInfo
            oTable.ApplyLogOnInfo(oLInfo)
            ' Keeps only the name after the last dot, so "dbo.sprRptProjectRequest" becomes
            ' "sprRptProjectRequest". With no dot, LastIndexOf gives -1, so Substring(0) leaves
            ' the name whole.
            oTable.Location = oTable.Location.Substring(oTable.Location.LastIndexOf(".") + 1)
        Next

        ' sIndexer must be set before the form loads; it goes to the report's @INDEXER parameter.
        oRpt.SetParameterValue("@INDEXER", sIndexer)

        CrystalReportViewer1.ReportSource = oRpt
    End Sub

End Class
