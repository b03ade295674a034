' Loads each task's percentage for one project and subcontractor through a stored procedure, shows
' the tasks in a tree list for editing, and writes the edited percentages back. The form's load
' fills the vendor and project lookups, with projects limited to oCurrent_Company. cmdLoad fills
' tblTasks and remembers the chosen subcontractor. cmdSave then sends one UPDATE per modified row,
' so a load must come first.
Imports System.Data.SqlClient

Public Class frmPercentagePerTask

    ''' <summary>
    ''' Stays Nothing until a load succeeds, which is how cmdSave knows a load has happened.
    ''' </summary>
    Private tblTasks As DataTable
    ''' <summary>
    ''' Subcontractor key captured at load time and reused for every UPDATE.
    ''' </summary>
    Private oLoadedSubcon As Object

    Private Sub frmPercentagePerTask_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.TblVendorsTableAdapter.Fill(Me.SUBCONTRACTORS.tblVendors)
        Me.SprLoadProjectsAllTableAdapter.Fill(Me.PROJECTS_ALL.sprLoadProjectsAll, oCurrent_Company)
    End Sub

    Private Sub cmdLoad_Click(sender As Object, e As EventArgs) Handles cmdLoad.Click
        If cboProject.Text.Length = 0 Then
            MsgBox("Please select a valid project.", vbOKOnly + vbCritical)
            Exit Sub
        End If

        If cboSubcontractors.Text.Length = 0 Then
            MsgBox("Please select a valid subcontractor.", vbOKOnly + vbCritical)
            Exit Sub
        End If

        Dim oConn As SqlConnection = New SqlConnection(My.Settings.DBCONN)
        Dim oDS As DataSet = New DataSet
        Dim oDA As SqlDataAdapter
        Try
            oConn.Open()
            oDA = New SqlDataAdapter("sprLoadProjectTasksPercent", oConn)
            oDA.SelectCommand.CommandType = CommandType.StoredProcedure

            oDA.SelectCommand.Parameters.AddWithValue("@PROJECT_INDEXER", cboProject.EditValue)
            oDA.SelectCommand.Parameters.AddWithValue("@SUBCON_INDEXER", cboSubcontractors.EditValue)

            oDA.Fill(oDS, "tasks")

            tblTasks = oDS.Tables("tasks")
            oLoadedSubcon = cboSubcontractors.EditValue
            ' Binding to DefaultView means edits in the tree change tblTasks rows directly and
            ' mark them Modified for cmdSave.
            TreeList1.DataSource = tblTasks.DefaultView

            TreeList1.ExpandAll()

        Catch ex As Exception
            MsgBox(ex.ToString, vbOKOnly + vbCritical)
        Finally
            ' Runs on success and on error, so the connection is released even when the procedure
            ' throws.
            oConn.Close()
        End Try
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        If IsNothing(tblTasks) Then
            MsgBox("Please load a valid tasks", vbOKOnly + vbCritical)
            Exit Sub
        End If

        Dim myConn As SqlConnection = New SqlConnection(My.Settings.DBCONN)
        Dim myCmd As SqlCommand = New SqlCommand

        Try
            myConn.Open()
            myCmd.Connection = myConn

            ' Only modified rows are kept. For example, if 3 of 10 tasks were edited, 3 UPDATEs
            ' run, and Nothing comes back when none were edited.
            Dim myChanges = tblTasks.GetChanges(DataRowState.Modified)
            If Not IsNothing(myChanges) Then
                For Each r As DataRow In myChanges.Rows
                    myCmd.CommandType = CommandType.Text
                    myCmd.CommandText = "UPDATE tblProjectsDetailsSubCon SET " & _
                                        "PERCENTAGE = @PERCENTAGE " & _
                                        "WHERE TASK_REFERENCE= @TASK_INDEXER AND " & _
                                        "SUBCON_INDEXER=@SUBCON_INDEXER"
                    ' The one command object is reused for every row, so the previous row's
                    ' parameters must be removed first.
                    myCmd.Parameters.Clear()
                    myCmd.Parameters.AddWithValue("@TASK_INDEXER", r("INDEXER"))
                    ' The subcontractor is the one used when the tasks were loaded, not the one
                    ' in the combo at save time.
                    myCmd.Parameters.AddWithValue("@SUBCON_INDEXER", oLoadedSubcon)
                    myCmd.Parameters.AddWithValue("@PERCENTAGE", r("TaskPercentage"))
                    myCmd.ExecuteNonQuery()
                Next r
            Else
                'Nothing to update
            End If

            MsgBox("Successfully updated", vbOKOnly + vbInformation)
            ' Marks all rows unchanged so a repeated save sends nothing. This is skipped if an
            ' UPDATE throws, although earlier rows were already written.
            tblTasks.AcceptChanges()
        Catch ex As Exception
            MsgBox(ex.ToString, vbOKOnly + vbCritical)
        Finally
            myConn.Close()
        End Try
    End Sub
End Class
