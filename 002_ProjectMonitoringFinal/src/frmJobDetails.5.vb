' Drives the job-details form: it loads a project's task tree and its material, equipment, labor
' and subcontractor sections, soft-deletes all of those detail rows, closes the form and seeds new
' subcontractor rows. Loading takes the project's root tasks, rebuilds each Task from its stored
' bytes and attaches descendants through the recursive Iterate. Deleting works from the four
' section tables that loading filled. It marks their rows deleted in memory, then sets DELFLAG on
' the matching database rows inside one transaction, and it ends by re-running the load.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.UltraGantt.Data
Imports Infragistics.Win.UltraWinGantt

Partial Public Class frmJobDetails
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Works only on the rows already in memory, so the sections must have been filled by
    ''' cmdLoad_Click first; nothing is re-queried before deciding what to delete.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If MsgBox("Are you sure you want to delete all the details?", vbYesNo + vbQuestion) = vbNo Then Exit Sub

        Dim connection As New SqlConnection(My.Settings.DBCONN)
        Dim da As SqlDataAdapter
        Dim ds As New DataSet



        Try
            connection.Open()
            ' A single transaction spans all four sections, so a refusal found in equipment also
            ' rolls back the DELFLAG updates already written for materials.
            Dim trans As SqlTransaction = connection.BeginTransaction()

            ' Select() hands back an array of rows, so calling Delete inside the loop does not
            ' alter the collection being enumerated.
            For Each row As DataRow In PROJECT_MATERIALS.sprLoadProjectMaterialsSection.Select()
                If row.RowState <> DataRowState.Deleted Then
                    ' One row with an actual quantity above zero aborts the whole operation. For
                    ' example, if the third of ten rows has AQUANTITY 3, the two rows already
                    ' marked deleted are restored by RejectChanges. RejectChanges also discards
                    ' any other pending edits in that table.
                    If row("AQUANTITY") > 0 Then
                        MsgBox("Cannot delete this, already in used.", MsgBoxStyle.Information)
                        trans.Rollback()
                        PROJECT_MATERIALS.sprLoadProjectMaterialsSection.RejectChanges()
                        Exit Sub
                    Else
                        row.Delete()
                    End If

                End If
            Next
            ' GetChanges with Deleted returns a separate table holding only the rows marked
            ' deleted, or Nothing when there are none.
            Dim changes As DataTable = PROJECT_MATERIALS.sprLoadProjectMaterialsSection.GetChanges(DataRowState.Deleted)
            If Not IsNothing(changes) Then
                For Each r As DataRow In changes.Rows

                    da = New SqlDataAdapter("select * from tblProjectsDetails where indexer = @INDEXER", connection)
                    ' Current values of a deleted row cannot be read, so the indexer is taken from
                    ' the Original version.
                    da.SelectCommand.Parameters.AddWithValue("@INDEXER", r("indexer", DataRowVersion.Original).ToString)
                    SetTransaction(da, trans)
                    ' The scratch table is dropped before each Fill; otherwise Fill would add to
                    ' the previous rows and dt.Rows(0) would keep pointing at the first row
                    ' fetched.
                    If ds.Tables.Contains("materials") Then
                        ds.Tables.Remove("materials")
                    End If

                    da.Fill(ds, "materials")
                    Dim dt As DataTable = ds.Tables("materials")

                    ' The database row is kept and only flagged through DELFLAG. When no row
                    ' matches the indexer, nothing is written for it.
                    If dt.Rows.Count > 0 Then
                        Dim dr As DataRow = dt.Rows(0)
                        dr("DELFLAG") = True
                        ' The command builder derives the UPDATE from the select, which requires
                        ' the selected columns to include a primary key or unique column.
                        Dim builder As SqlCommandBuilder = New SqlCommandBuilder(da)
                        da.Update(ds, "materials")

                    End If
                Next
            End If

            ' The equipment check works like the materials one. On refusal, both tables are
            ' restored because materials rows were already marked deleted in memory.
            For Each row As DataRow In PROJECT_EQUIPMENT.sprLoadProjectEquipmentSection.Select()
                If row.RowState <> DataRowState.Deleted Then
                    If row("AQUANTITY") > 0 Then
                        MsgBox("Cannot delete this, already in used.", MsgBoxStyle.Information)
                        trans.Rollback()
                        PROJECT_MATERIALS.sprLoadProjectMaterialsSection.RejectChanges()
                        PROJECT_EQUIPMENT.sprLoadProjectEquipmentSection.RejectChanges()
                        Exit Sub
                    Else

                        row.Delete()
                    End If

                End If
            Next

            changes = PROJECT_EQUIPMENT.sprLoadProjectEquipmentSection.GetChanges(DataRowState.Deleted)
            If Not IsNothing(changes) Then
                For Each r As DataRow In changes.Rows

                    da = New SqlDataAdapter("select * from tblProjectsDetailsEquipments where indexer = @INDEXER", connection)
                    da.SelectCommand.Parameters.AddWithValue("@INDEXER", r("indexer", DataRowVersion.Original).ToString)
                    SetTransaction(da, trans)
                    If ds.Tables.Contains("equipment") Then
                        ds.Tables.Remove("equipment")
                    End If

                    da.Fill(ds, "equipment")
                    Dim dt As DataTable = ds.Tables("equipment")

                    If dt.Rows.Count > 0 Then
                        Dim dr As DataRow = dt.Rows(0)
                        dr("DELFLAG") = True
                        Dim builder As SqlCommandBuilder = New SqlCommandBuilder(da)
                        da.Update(ds, "equipment")

                    End If
                Next
            End If

            ' Labor and subcontractor rows have no in-use check; every row is marked deleted.
            For Each row As DataRow In PROJECT_LABOR.sprLoadProjectLaborSection.Select()
                If row.RowState <> DataRowState.Deleted Then
                    row.Delete()

                End If
            Next

            changes = PROJECT_LABOR.sprLoadProjectLaborSection.GetChanges(DataRowState.Deleted)
            If Not IsNothing(changes) Then
                For Each r As DataRow In changes.Rows

                    da = New SqlDataAdapter("select * from tblProjectsDetailsLabor where indexer = @INDEXER", connection)
                    da.SelectCommand.Parameters.AddWithValue("@INDEXER", r("indexer", DataRowVersion.Original).ToString)
                    SetTransaction(da, trans)
                    If ds.Tables.Contains("labor") Then
                        ds.Tables.Remove("labor")
                    End If

                    da.Fill(ds, "labor")
                    Dim dt As DataTable = ds.Tables("labor")

                    If dt.Rows.Count > 0 Then
                        Dim dr As DataRow = dt.Rows(0)
                        dr("DELFLAG") = True
                        Dim builder As SqlCommandBuilder = New SqlCommandBuilder(da)
                        da.Update(ds, "labor")

                    End If
                Next
            End If

            For Each row As DataRow In SUBCON_SECTION.sprLoadProjectSubConSection.Select()
                If row.RowState <> DataRowState.Deleted Then
                    row.Delete()

                End If
            Next
            changes = SUBCON_SECTION.sprLoadProjectSubConSection.GetChanges(DataRowState.Deleted)
            If Not IsNothing(changes) Then
                For Each r As DataRow In changes.Rows

                    da = New SqlDataAdapter("select * from tblProjectsDetailsSubCon where indexer = @INDEXER", connection)
                    da.SelectCommand.Parameters.AddWithValue("@INDEXER", r("indexer", DataRowVersion.Original).ToString)
                    SetTransaction(da, trans)
                    If ds.Tables.Contains("subcon") Then
                        ds.Tables.Remove("subcon")
                    End If

                    da.Fill(ds, "subcon")
                    Dim dt As DataTable = ds.Tables("subcon")

                    If dt.Rows.Count > 0 Then
                        Dim dr As DataRow = dt.Rows(0)
                        dr("DELFLAG") = True
                        Dim builder As SqlCommandBuilder = New SqlCommandBuilder(da)
                        da.Update(ds, "subcon")

                    End If
                Next
            End If
            ' The commit happens only after all four sections are flagged. The local tables still
            ' hold Deleted rows until the reload below refills them.
            trans.Commit()
            MsgBox("Successfully deleted", MsgBoxStyle.Information)
            ' PerformClick runs cmdLoad_Click, which rebuilds the task tree and refills all four
            ' sections for the same project.
            cmdLoad.PerformClick()

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Depth-first, this adds each child of PARENT_INDEXER to tParent in SEQNO order and recurses
    ''' into children that have their own children. Each level opens its own connection and keeps it
    ''' open while deeper levels run, so a tree n levels deep holds up to n connections from this
    ''' method at once.
    ''' </summary>
    Private Sub Iterate(ByRef tParent As Task, ByVal PARENT_INDEXER As Object)
        Dim connection As New SqlConnection(My.Settings.DBCONN)
        Dim da As SqlDataAdapter
        Dim ds As New DataSet

        Try
            connection.Open()
            da = New SqlDataAdapter("SELECT * FROM tblProjectTasks WHERE ParentTaskID = @TASK_INDEXER ORDER BY SEQNO", connection)
            da.SelectCommand.Parameters.AddWithValue("@TASK_INDEXER", PARENT_INDEXER)
            da.Fill(ds, "child")
            If ds.Tables(0).Rows.Count > 0 Then
                Dim dr As DataRow
                For Each dr In ds.Tables(0).Rows
                    ' The parameter is reused to hold the current child's indexer, which is passed
                    ' down as the next parent.
                    PARENT_INDEXER = dr("INDEXER")
                    ' Each task is rebuilt from the serialized bytes kept in AllProperties rather
                    ' than from individual columns.
                    Dim tChild As Task = Task.FromBytes(dr("AllProperties"))
                    tParent.Tasks.Add(tChild)
                    da = New SqlDataAdapter("SELECT * FROM tblProjectTasks WHERE ParentTaskID = @TASK_INDEXER ORDER BY SEQNO", connection)
                    da.SelectCommand.Parameters.AddWithValue("@TASK_INDEXER", PARENT_INDEXER)
                    If ds.Tables.Contains("subchild") Then
                        ds.Tables.Remove("subchild")
                    End If

                    ' This query only tests whether the child has children of its own. The
                    ' recursive call then fetches the same rows again, so a task with two children
                    ' is queried twice.
                    da.Fill(ds, "subchild")

                    If ds.Tables("subchild").Rows.Count > 0 Then
                        Iterate(tChild, PARENT_INDEXER)
                    End If
                Next
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' A project must be chosen because its EditValue keys every query and adapter fill below.
    ''' </summary>
    Private Sub cmdLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoad.Click
        If cboProject.Text.Length = 0 Then
            MsgBox("Please select a valid project", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim connection As New SqlConnection(My.Settings.DBCONN)
        Dim previous As Cursor = Cursor.Current
        Dim da As SqlDataAdapter
        Cursor.Current = Cursors.WaitCursor
        Try
            connection.Open()
            ' A new dataset on each load drops every table from the previous project.
            dsMaster = New DataSet

            da = New SqlDataAdapter("SELECT * FROM tblProjectTasks WHERE MASTER_ID = @PROJECT_INDEXER ORDER BY SEQNO", connection)
            da.SelectCommand.Parameters.AddWithValue("@PROJECT_INDEXER", cboProject.EditValue)
            ' Gantt redrawing is held off until EndUpdate, so the tree appears once it is complete
            ' instead of task by task.
            UltraGanttView1.BeginUpdate()
            da.Fill(dsMaster, "tasksMain")

            ' Only root tasks (ParentTaskID null) are added straight to the calendar; all
            ' descendants hang beneath them through Iterate.
            da = New SqlDataAdapter("SELECT * FROM tblProjectTasks WHERE MASTER_ID = @PROJECT_INDEXER AND ParentTaskID IS NULL ORDER BY SEQNO", connection)
            da.SelectCommand.Parameters.AddWithValue("@PROJECT_INDEXER", cboProject.EditValue)
            da.Fill(dsMaster, "tasks")
            ' Clearing first keeps a reload, such as the one after a delete, from adding the tasks
            ' a second time.
            UltraCalendarInfo1.Tasks.Clear()
            ' These bound tables are the ones cmdDelete_Click later walks and marks deleted.
            Me.SprLoadProjectMaterialsSectionTableAdapter.Fill(Me.PROJECT_MATERIALS.sprLoadProjectMaterialsSection, cboProject.EditValue)
            Me.SprLoadProjectEquipmentSectionTableAdapter.Fill(Me.PROJECT_EQUIPMENT.sprLoadProjectEquipmentSection, cboProject.EditValue)
            Me.SprLoadProjectLaborSectionTableAdapter.Fill(Me.PROJECT_LABOR.sprLoadProjectLaborSection, cboProject.EditValue)
            Me.SprLoadProjectSubConSectionTableAdapter.Fill(Me.SUBCON_SECTION.sprLoadProjectSubConSection, cboProject.EditValue)

            Dim PARENT_INDEXER As Object = Nothing

            PARENT_INDEXER = Nothing
            Dim nochilds As Boolean = False
            For Each dr As DataRow In dsMaster.Tables("tasks").Rows
                Dim tParent As Task = Task.FromBytes(dr("AllProperties"))
                UltraCalendarInfo1.Tasks.Add(tParent)
                PARENT_INDEXER = dr("INDEXER")

                ' This child query decides whether Iterate is needed; a root with no children
                ' stays a single task.
                da = New SqlDataAdapter("SELECT * FROM tblProjectTasks WHERE ParentTaskID = @TASK_INDEXER ORDER BY SEQNO", connection)
                If dsMaster.Tables.Contains("child") Then
                    dsMaster.Tables.Remove("child")
                End If

                da.SelectCommand.Parameters.AddWithValue("@TASK_INDEXER", PARENT_INDEXER)
                da.Fill(dsMaster, "child")

                If dsMaster.Tables("child").Rows.Count = 0 Then
                    nochilds = True
                Else
                    Iterate(tParent, PARENT_INDEXER)
                End If
            Next
            UltraGanttView1.EndUpdate()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            connection.Close()
        End Try
        Cursor.Current = previous
    End Sub

    Private Sub gridEquipment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridEquipment.Click

    End Sub


    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A new subcontractor row gets a fresh GUID string as its indexer and zero amounts. It is
    ''' linked to the task selected in the Gantt view if one is active; otherwise TASK_REFERENCE
    ''' keeps its default.
    ''' </summary>
    Private Sub viewSubCon_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles viewSubCon.InitNewRow
        Dim _r As DataRow = viewSubCon.GetDataRow(e.RowHandle)
        If IsNothing(_r) Then Exit Sub

        _r("INDEXER") = Guid.NewGuid.ToString
        _r("AMOUNT") = 0.0
        _r("BAMOUNT") = 0.0
        _r("AAMOUNT") = 0.0
        If UltraGanttView1.ActiveTask IsNot Nothing Then _r("TASK_REFERENCE") = UltraGanttView1.ActiveTask.Id
    End Sub
End Class
