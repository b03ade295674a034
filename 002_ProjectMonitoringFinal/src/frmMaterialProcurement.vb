' Loads the current company's projects into a picker and defaults the date range to today. When a
' project is chosen, clicking Load Tasks opens a task lookup dialog for that project and date
' range. After the dialog closes, the form builds the material procurement report against the
' configured database and shows it in the viewer. The previous report is then released.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frmMaterialProcurement

    Private Sub frmMaterialProcurement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the project list behind cboProject, filtered by oCURRENT_COMPANY.
        Me.SprLoadProjectsAllTableAdapter.Fill(Me.PROJECTS_ALL.sprLoadProjectsAll, oCURRENT_COMPANY)
        txtFrom.EditValue = Today.Date
        txtTo.EditValue = Today.Date
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub cmdLoadTasks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadTasks.Click

        ' Stops here when no project text is present, before EditValue is read below.
        If cboProject.Text.Length = 0 Then
            MsgBox("Please select a valid project and try again", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim oFrm As New frmJobTaskLookup
        oFrm.StartPosition = FormStartPosition.CenterScreen
        oFrm.oPROJECT_INDEXER = cboProject.EditValue.ToString
        oFrm.dStart = txtFrom.EditValue
        oFrm.dEnd = txtTo.EditValue
        ' The report below is built only after this modal lookup closes.
        oFrm.ShowDialog()

        Dim oRpt As New rptMaterialProcurement

        Dim oCInfo As New ConnectionInfo
        Dim sTmp As String = ""
        With oCInfo
            .DatabaseName = My.Settings.DB
            .ServerName = My.Settings.SERVER
            .UserID = My.Settings.USER
            .Password = My.Settings.PWD
        End With

        Dim oTable As CrystalDecisions.CrystalReports.Engine.Table
        Dim oLInfo As TableLogOnInfo

        ' Gives every table the configured server and credentials instead of those saved in the
        ' report.
        For Each oTable In oRpt.Database.Tables
            oLInfo = oTable.LogOnInfo
            oLInfo.ConnectionInfo = oCInfo
            oTable.ApplyLogOnInfo(oLInfo)
        Next

        For Each oTable In oRpt.Database.Tables
            sTmp = oTable.Location
            ' Keeps only the text after the last dot, so "A.B.C" becomes "C". A location without a
            ' dot has LastIndexOf -1 and stays whole.
            sTmp = sTmp.Substring(sTmp.LastIndexOf(".") + 1)
            oTable.Location = sTmp
        Next

        ' These names must match the parameters defined in the report.
        oRpt.SetParameterValue("@PROJECT_INDEXER", cboProject.EditValue.ToString)
        oRpt.SetParameterValue("@USER_INDEXER", CURRENT_USER)
        oRpt.SetParameterValue("FROM", txtFrom.Text)
        oRpt.SetParameterValue("TO", txtTo.Text)
        oRpt.SetParameterValue("PROJECTNAME", cboProject.Text)

        ' The old report is captured first and disposed only after the viewer points at the new
        ' one.
        Dim oOldRpt As ReportDocument = TryCast(CrystalReportViewer1.ReportSource, ReportDocument)
        CrystalReportViewer1.ReportSource = oRpt
        If oOldRpt IsNot Nothing Then
            oOldRpt.Close()
            oOldRpt.Dispose()
        End If

    End Sub

End Class
