' Edits one project's task schedule in a Gantt chart and writes the edits back to SQL Server task
' and cost-line tables. Two tables in dsMaster carry the data. "tasks" is bound to the chart,
' while "tasksMain" is a copy whose row states are set by the cell-deactivating and task-deleting
' handlers and then read by cmdSave_Click. Load builds the chart and binds an empty "tasks" table,
' and cmdLoad_Click then fills both tables for the chosen project, so changes are tracked only
' after it has run. The template handlers copy a project's tasks and their material, equipment and
' labor lines into template tables, and copy them back into a project under fresh ids.
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinGanttView
Imports Infragistics.Win
Imports System.Data.SqlClient
''' <summary>
''' Handlers test cboProject.Text to see whether a project is chosen and send cboProject.EditValue
''' to SQL as the project id.
''' </summary>
Public Class frmJobMaster
    ''' <summary>
    ''' Load creates "tasks" first, so it is Tables(0), which the clearing code in several handlers
    ''' relies on. "tasksMain" is added later. A DataSet name lookup falls back to a
    ''' case-insensitive match, which is how Tables("tasksmain") finds it.
    ''' </summary>
    Dim dsMaster As New DataSet
    ''' <summary>
    ''' Steps, in order: fill the project list, create the calendar project the Gantt view shows,
    ''' add the custom task columns, fill the Resources drop-down with teams, bind an empty task
    ''' table, then arrange and hide grid columns.
    ''' </summary>
    Private Sub frmJobMaster_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Loads the projects of the company held in oCURRENT_COMPANY into the PROJECTS_ALL
        ' dataset.
        Me.SprLoadProjectsAllTableAdapter.Fill(Me.PROJECTS_ALL.sprLoadProjectsAll, oCURRENT_COMPANY)
        UltraCalendarInfo1.DataBindingsForTasks.BindingContextControl = Me
        Dim ultraProject As Infragistics.Win.UltraWinSchedule.Project
        ' One project is created with a fixed name and key and today's start date; every task the
        ' chart shows belongs to it.
        ultraProject = UltraCalendarInfo1.Projects.Add("Bralanex", Date.Today)
        ultraProject.Key = "Bralanex"
        UltraGanttView1.CalendarInfo = UltraCalendarInfo1
        ' This line reads the projects through UltraGanttView1.CalendarInfo, so the assignment
        ' just above must come first.
        Me.UltraGanttView1.Project = Me.UltraGanttView1.CalendarInfo.Projects(1)

        With Me.UltraCalendarInfo1
            ' Each custom column gets a type and a default (an empty string or 0). The numeric
            ' ones are Int16, so they hold values up to 32767.
            .CustomTaskColumns.Add("TaskCode", GetType(String), False, "")
            .CustomTaskColumns.Add("Optimistic", GetType(Int16), False, 0)
            .CustomTaskColumns.Add("MostLikely", GetType(Int16), False, 0)
            .CustomTaskColumns.Add("Pessimistic", GetType(Int16), False, 0)
            .CustomTaskColumns.Add("CDay", GetType(Int16), False, 0)
            .CustomTaskColumns.Add("Use", GetType(Int16), False, 0)
            .CustomTaskColumns.Add("Net", GetType(Int16), False, 0)
            .CustomTaskColumns.Add("DaysToStart", GetType(Int16), False, 0)
            ' IsPersisted keeps these values in the task's serialized state, which Task.Save
            ' writes to AllProperties and Task.FromBytes reads back, so they survive a save and a
            ' reload.
            .CustomTaskColumns("TaskCode").IsPersisted = True
            .CustomTaskColumns("MostLikely").IsPersisted = True
            .CustomTaskColumns("Pessimistic").IsPersisted = True
            .CustomTaskColumns("CDay").IsPersisted = True
            .CustomTaskColumns("Use").IsPersisted = True
            .CustomTaskColumns("Net").IsPersisted = True
            .CustomTaskColumns("DaysToStart").IsPersisted = True
            .CustomTaskColumns("Optimistic").IsPersisted = True
        End With

        ' The team list uses its own DataSet. On a failure the error is shown, the drop-down stays
        ' empty and Load carries on.
        Dim cn As New SqlConnection(My.Settings.DBCONN)
        Dim da As SqlDataAdapter
        Dim ds As New DataSet

        Dim vlMembers As ValueList
        Dim vitm As ValueListItem
        vlMembers = New ValueList

        Try
            cn.Open()
            ' The stored procedure is filtered to the current company and to active teams.
            da = New SqlDataAdapter("sprLoadProjectTeams", cn)
            da.SelectCommand.CommandType = CommandType.StoredProcedure
            da.SelectCommand.Parameters.AddWithValue("@BRANCH_INDEXER", oCURRENT_COMPANY)
            da.SelectCommand.Parameters.AddWithValue("@ACTIVE", True)
            da.Fill(ds, "teams")
            Dim dt As DataTable = ds.Tables("teams")
            For Each dr As DataRow In dt.Rows
                ' Each TEAM value becomes one drop-down item, so a repeated team name gives a
                ' repeated item.
                vitm = New ValueListItem(dr("TEAM"))
                vlMembers.ValueListItems.Add(vitm)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            cn.Close()
        End Try

        ' The list is attached even when the fill failed, in which case Resources offers no
        ' choices.
        Me.UltraGanttView1.GridSettings.ColumnSettings("Resources").ValueList = vlMembers

        ' cn was closed by the Finally above and is reopened here for the task schema.
        Try
            cn.Open()
            da = New SqlDataAdapter("SELECT * FROM tblProjectTasks " & _
                                    "WHERE MASTER_ID = @PROJECT_INDEXER " & _
                                    "ORDER BY SEQNO", cn)
            ' The parameter is DBNull, and under SQL's default null handling no MASTER_ID compares
            ' equal to NULL. The fill therefore brings the table's columns with no rows, which
            ' gives the chart binding its schema.
            da.SelectCommand.Parameters.AddWithValue("@PROJECT_INDEXER", DBNull.Value)
            da.Fill(dsMaster, "tasks")
            UltraCalendarInfo1.DataBindingsForTasks.SetDataBinding(dsMaster, "tasks")

            ' IdMember = INDEXER is what lets the handlers find a task's row by Task.Id.
            ' ParentTaskIdMember builds the task hierarchy from ParentTaskID.
            With UltraCalendarInfo1.DataBindingsForTasks
                .NameMember = "TaskName"
                .DurationMember = "TaskDuration"
                .StartDateTimeMember = "TaskStartTime"
                .IdMember = "INDEXER"
                .ParentTaskIdMember = "ParentTaskID"
                .PercentCompleteMember = "TaskPercentComplete"
                ' AllProperties holds the task's whole serialized state, including the persisted
                ' custom columns.
                .AllPropertiesMember = "AllProperties"
            End With
            ' With no sort fields, tasks keep their row order, which the queries set by SEQNO.
            UltraCalendarInfo1.Tasks.SortedFields.Clear()

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally

        End Try

        ' Visible positions run from 0 to 18 with no gaps, so a column inserted in the middle
        ' means renumbering the ones after it.
        Me.UltraGanttView1.GridSettings.ColumnSettings("TaskCode").VisiblePosition = 0
        Me.UltraGanttView1.GridSettings.ColumnSettings("Name").VisiblePosition = 1
        Me.UltraGanttView1.GridSettings.ColumnSettings("Resources").VisiblePosition = 2
        Me.UltraGanttView1.GridSettings.ColumnSettings("PercentComplete").VisiblePosition = 3

        Me.UltraGanttView1.GridSettings.ColumnSettings("Optimistic").VisiblePosition = 4
        Me.UltraGanttView1.GridSettings.ColumnSettings("MostLikely").VisiblePosition = 5
        Me.UltraGanttView1.GridSettings.ColumnSettings("Pessimistic").VisiblePosition = 6
        Me.UltraGanttView1.GridSettings.ColumnSettings("CDay").VisiblePosition = 7
        Me.UltraGanttView1.GridSettings.ColumnSettings("Use").VisiblePosition = 8
        Me.UltraGanttView1.GridSettings.ColumnSettings("Net").VisiblePosition = 9

        Me.UltraGanttView1.GridSettings.ColumnSettings("StartDateTime").VisiblePosition = 10
        Me.UltraGanttView1.GridSettings.ColumnSettings("EndDateTime").VisiblePosition = 11
        Me.UltraGanttView1.GridSettings.ColumnSettings("Duration").VisiblePosition = 12
        Me.UltraGanttView1.GridSettings.ColumnSettings("DaysToStart").VisiblePosition = 13

        Me.UltraGanttView1.GridSettings.ColumnSettings("Dependencies").VisiblePosition = 14
        Me.UltraGanttView1.GridSettings.ColumnSettings("Constraint").VisiblePosition = 15
        Me.UltraGanttView1.GridSettings.ColumnSettings("Deadline").VisiblePosition = 16
        Me.UltraGanttView1.GridSettings.ColumnSettings("Milestone").VisiblePosition = 17
        Me.UltraGanttView1.GridSettings.ColumnSettings("Notes").VisiblePosition = 18

        ' RowNumber and ConstraintDateTime stay hidden; ConstraintDateTime is left out of the grid
        ' even though Constraint is shown.
        Me.UltraGanttView1.GridSettings.ColumnSettings("RowNumber").Visible = Infragistics.Win.DefaultableBoolean.False
        Me.UltraGanttView1.GridSettings.ColumnSettings("ConstraintDateTime").Visible = Infragistics.Win.DefaultableBoolean.False


    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sends tasksmain's pending changes to tblProjectTasks in three passes (added, then modified,
    ''' then deleted) on one connection without a transaction. A row added and then edited before
    ''' saving is still Added, so it is inserted with its latest values. dsMaster.AcceptChanges runs
    ''' only when all three passes finish without an exception.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        ' Only the text is checked; the id written to MASTER_ID below is EditValue.
        If Me.cboProject.Text.Length = 0 Then
            MsgBox("Please select a valid project and try again", MsgBoxStyle.Critical)
            Return
        End If
        Dim cn As New SqlConnection(My.Settings.DBCONN)
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim dr As DataRow
        Dim dt As DataTable
        Dim pdr As DataRow
        Dim cmd As New SqlCommand
        Try
            cn.Open()
            cmd.Connection = cn

            ' GetChanges returns Nothing when no row has that state, which skips the pass. The
            ' tasksmain table must already exist, which cmdLoad_Click or cmdLoadTemplate_Click
            ' ensures.
            Dim dtAdded As DataTable = dsMaster.Tables("tasksmain").GetChanges(DataRowState.Added)
            If Not IsNothing(dtAdded) Then
                ' The project's current rows are loaded only to give the adapter a schema and a
                ' table to append to. SqlCommandBuilder derives the INSERT from this select.
                da = New SqlDataAdapter("SELECT * FROM tblProjectTasks WHERE MASTER_ID = @MASTER_ID", cn)
                da.SelectCommand.Parameters.AddWithValue("@MASTER_ID", Me.cboProject.EditValue)
                da.Fill(ds, "proj")
                dt = ds.Tables("proj")
                For Each dr In dtAdded.Rows
                    pdr = dt.NewRow()
                    ' INDEXER is carried over, so the database id stays equal to the chart task's
                    ' Id.
                    pdr("INDEXER") = dr("INDEXER")
                    pdr("TaskCode") = dr("TaskCode")
                    ' MASTER_ID comes from the combo and not from the row, so the tasks go to
                    ' whichever project is selected at save time.
                    pdr("MASTER_ID") = Me.cboProject.EditValue
                    pdr("TaskName") = dr("TaskName")
                    pdr("TaskStartTime") = dr("TaskStartTime")
                    pdr("TaskEndTime") = dr("TaskEndTime")
                    pdr("TaskDuration") = dr("TaskDuration")
                    pdr("ParentTaskID") = dr("ParentTaskID")
                    pdr("TaskPercentComplete") = dr("TaskPercentComplete")
                    pdr("AllProperties") = dr("AllProperties")
                    pdr("SEQNO") = dr("SEQNO")
                    pdr("WITHCHILD") = dr("WITHCHILD")
                    dt.Rows.Add(pdr)
                Next
                Dim cb As New SqlCommandBuilder(da)
                ' Update inserts each row appended above and accepts it, leaving ds "proj" holding
                ' only Unchanged rows.
                da.Update(ds, "proj")
            End If

            ' One round trip per modified row: fetch the row by INDEXER, overwrite its fields and
            ' update it. A row no longer in the database is skipped. MASTER_ID and SEQNO are not
            ' rewritten.
            Dim dtChanged As DataTable = dsMaster.Tables("tasksmain").GetChanges(DataRowState.Modified)
            If Not IsNothing(dtChanged) Then
                For Each dr In dtChanged.Rows
                    da = New SqlDataAdapter("SELECT * FROM tblProjectTasks WHERE INDEXER = @INDEXER", cn)
                    da.SelectCommand.Parameters.AddWithValue("@INDEXER", dr("INDEXER"))
                    ' The previous "proj" table is dropped so that Fill starts empty and
                    ' dt.Rows(0) is the row just fetched, not a leftover one.
                    If ds.Tables.Contains("proj") = True Then
                        ds.Tables.Remove("proj")
                    End If
                    da.Fill(ds, "proj")
                    dt = ds.Tables("proj")
                    If dt.Rows.Count > 0 Then
                        pdr = dt.Rows(0)
                        pdr("TaskName") = dr("TaskName")
                        pdr("TaskStartTime") = dr("TaskStartTime")
                        pdr("TaskEndTime") = dr("TaskEndTime")
                        pdr("TaskCode") = dr("TaskCode")
                        pdr("TaskDuration") = dr("TaskDuration")
                        pdr("ParentTaskID") = dr("ParentTaskID")
                        pdr("TaskPercentComplete") = dr("TaskPercentComplete")
                        pdr("AllProperties") = dr("AllProperties")
                        pdr("WITHCHILD") = dr("WITHCHILD")
                        ' A builder is made for each new adapter, because the UPDATE it generates
                        ' is tied to that adapter's select.
                        Dim cb As New SqlCommandBuilder(da)
                        da.Update(ds, "proj")
                    End If
                Next

            End If

            ' Deleted rows throw when their current values are read, so the id is taken from the
            ' Original version. A row deleted before it was ever saved is removed from the table
            ' and never reaches this pass.
            Dim dtDeleted As DataTable = dsMaster.Tables("tasksmain").GetChanges(DataRowState.Deleted)
            If Not IsNothing(dtDeleted) Then
                For Each dr In dtDeleted.Rows
                    da = New SqlDataAdapter("SELECT * FROM tblProjectTasks WHERE INDEXER = @INDEXER", cn)
                    da.SelectCommand.Parameters.AddWithValue("@INDEXER", dr("INDEXER", DataRowVersion.Original))
                    If ds.Tables.Contains("proj") = True Then
                        ds.Tables.Remove("proj")
                    End If
                    da.Fill(ds, "proj")
                    dt = ds.Tables("proj")
                    If dt.Rows.Count > 0 Then
                        pdr = dt.Rows(0)
                        pdr.Delete()

                        Dim cb As New SqlCommandBuilder(da)
                        da.Update(ds, "proj")

                        ' After the task row is gone, tblProjectTasksDetails rows whose MASTER_ID
                        ' equals the task id are deleted too.
                        cmd.CommandText = "DELETE tblProjectTasksDetails WHERE MASTER_ID = @MASTER_ID"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@MASTER_ID", dr("INDEXER", DataRowVersion.Original))
                        cmd.ExecuteNonQuery()
                    End If
                Next
            End If

            MsgBox("Successfully saved.", MsgBoxStyle.Information)
            ' Accepting the whole set makes every remaining row Unchanged and removes Deleted
            ' rows, so the next save sends only newer edits.
            dsMaster.AcceptChanges()

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub UltraGanttView1_ActiveTaskChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGanttView.ActiveTaskChangedEventArgs) Handles UltraGanttView1.ActiveTaskChanged

    End Sub

    Private Sub UltraGanttView1_ActiveTaskChanging(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGanttView.ActiveTaskChangingEventArgs) Handles UltraGanttView1.ActiveTaskChanging

    End Sub

    Private Sub UltraGanttView1_CellActivated(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGanttView.CellActivatedEventArgs) Handles UltraGanttView1.CellActivated

    End Sub

    ''' <summary>
    ''' Each time a cell loses focus, the edited task is copied into its tasksmain row, and the row
    ''' is created on the task's first edit. This is how chart edits become the Modified or Added
    ''' rows that cmdSave_Click sends. Needs the tasksmain table.
    ''' </summary>
    Private Sub UltraGanttView1_CellDeactivating(sender As Object, e As CellDeactivatingEventArgs) Handles UltraGanttView1.CellDeactivating

        Try
            Dim curTask As Task
            curTask = e.TaskFieldInfo.Task
            Dim drs() As DataRow
            ' Task.Id matches INDEXER through the IdMember binding, so at most one row is
            ' expected.
            drs = dsMaster.Tables("tasksmain").Select("INDEXER='" & curTask.Id.ToString & "'")

            If drs.Length > 0 Then
                drs(0).Item("TaskCode") = curTask.GetCustomProperty("TaskCode")
                drs(0).Item("TaskEndTime") = curTask.EndDateTime
                drs(0).Item("TaskName") = curTask.Name
                drs(0).Item("TaskStartTime") = curTask.StartDateTime
                ' Duration is stored as TimeSpan text; for example, two days is written as
                ' "2.00:00:00".
                drs(0).Item("TaskDuration") = curTask.Duration.ToString
                ' A top-level task has no parent, so the column gets DBNull instead of an id.
                If Not IsNothing(curTask.Parent) Then
                    drs(0).Item("ParentTaskID") = curTask.Parent.Id.ToString
                Else
                    drs(0).Item("ParentTaskID") = DBNull.Value
                End If
                drs(0).Item("TaskPercentComplete") = curTask.PercentComplete
                ' Save returns the task's serialized bytes, the same form Task.FromBytes reads in
                ' Iterate.
                drs(0).Item("AllProperties") = curTask.Save
                ' WITHCHILD is True when the task has any subtasks, for example 3 subtasks gives
                ' True and 0 gives False.
                drs(0).Item("WITHCHILD") = IIf(curTask.Tasks.Count > 0, True, False)
            Else
                ' A new row starts Added, so cmdSave_Click inserts it; SEQNO is not set here.
                Dim dr As DataRow
                dr = dsMaster.Tables("tasksmain").NewRow()
                dr.Item("INDEXER") = curTask.Id.ToString
                dr.Item("TaskCode") = curTask.GetCustomProperty("TaskCode")
                dr.Item("TaskEndTime") = curTask.EndDateTime
                dr.Item("TaskName") = curTask.Name
                dr.Item("TaskStartTime") = curTask.StartDateTime
                dr.Item("TaskDuration") = curTask.Duration.ToString
                If Not IsNothing(curTask.Parent) Then
                    dr.Item("ParentTaskID") = curTask.Parent.Id.ToString
                Else
                    dr.Item("ParentTaskID") = DBNull.Value
                End If
                dr.Item("TaskPercentComplete") = curTask.PercentComplete
                dr.Item("AllProperties") = curTask.Save
                dr.Item("WITHCHILD") = IIf(curTask.Tasks.Count > 0, True, False)
                dsMaster.Tables("tasksmain").Rows.Add(dr)
            End If
        Catch ex As Exception
            ' The error is only shown. The cell still deactivates and the tasksmain row may be
            ' left partly written.
            MsgBox(ex.ToString)
        End Try


    End Sub

    Private Sub UltraGanttView1_Click(sender As Object, e As EventArgs) Handles UltraGanttView1.Click

    End Sub
    ''' <summary>
    ''' Rebuilds a task subtree under tParent from tblProjectTasks. It loads the rows whose
    ''' ParentTaskID equals PARENT_INDEXER in SEQNO order, deserializes each one and descends into
    ''' any row that has children of its own. Each level opens its own connection and keeps it open
    ''' while deeper levels run.
    ''' </summary>
    Private Sub Iterate(ByRef tParent As Task, ByVal PARENT_INDEXER As Object)
        Dim cn As New SqlConnection(My.Settings.DBCONN)
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim t As Task

        Try
            cn.Open()
            da = New SqlDataAdapter("SELECT * FROM tblProjectTasks " & _
                                    "WHERE ParentTaskID = @TASK_INDEXER " & _
                                    "ORDER BY SEQNO", cn)
            da.SelectCommand.Parameters.AddWithValue("@TASK_INDEXER", PARENT_INDEXER)
            da.Fill(ds, "child")
            If ds.Tables(0).Rows.Count > 0 Then
                For Each dRx As DataRow In ds.Tables(0).Rows

                    ' PARENT_INDEXER is reused to hold the current child's id. It is passed ByVal,
                    ' so the caller's value is unchanged.
                    PARENT_INDEXER = dRx.Item("INDEXER")
                    ' Each child is rebuilt from its AllProperties bytes and added in SEQNO order.
                    t = Task.FromBytes(dRx.Item("AllProperties"))
                    tParent.Tasks.Add(t)

                    da = New SqlDataAdapter("SELECT * FROM tblProjectTasks " & _
                                            "WHERE ParentTaskID = @TASK_INDEXER " & _
                                            "ORDER BY SEQNO", cn)
                    da.SelectCommand.Parameters.AddWithValue("@TASK_INDEXER", PARENT_INDEXER)
                    ' "subchild" is dropped before each fill so the row count reflects only the
                    ' current child.
                    If ds.Tables.Contains("subchild") = True Then ds.Tables.Remove("subchild")
                    da.Fill(ds, "subchild")
                    If ds.Tables("subchild").Rows.Count > 0 Then
                        ' The check above runs the same query the recursive call runs, and only
                        ' decides whether to descend. Recursion depth equals the depth of the task
                        ' tree.
                        Iterate(t, PARENT_INDEXER)
                    End If

                Next
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub cboProject_EditValueChanged(sender As Object, e As EventArgs) Handles cboProject.EditValueChanged

    End Sub

    ''' <summary>
    ''' After confirmation, deletes every task of the selected project, then its
    ''' tblProjectTasksDetails rows matched on PROJECT_INDEXER. These are two separate statements
    ''' outside a transaction.
    ''' </summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        If MsgBox("Are you sure you want to delete?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
            Return
        End If
        Dim cn As New SqlConnection(My.Settings.DBCONN)
        Dim cmd As New SqlCommand
        Try
            cn.Open()
            cmd.Connection = cn
            cmd.CommandText = "DELETE FROM tblProjectTasks WHERE MASTER_ID=@PROJECT_INDEXER"
            cmd.Parameters.AddWithValue("@PROJECT_INDEXER", Me.cboProject.EditValue)
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()

            cmd.CommandText = "DELETE FROM tblProjectTasksDetails WHERE PROJECT_INDEXER=@PROJECT_INDEXER"
            cmd.Parameters.AddWithValue("@PROJECT_INDEXER", Me.cboProject.EditValue)
            cmd.ExecuteNonQuery()

            MsgBox("Successfully deleted", MsgBoxStyle.Information)
            ' Rows.Clear removes rows outright rather than marking them Deleted, so clearing the
            ' chart table sends nothing on a later save. tasksmain is left as it is.
            dsMaster.Tables(0).Rows.Clear()
            dsMaster.Tables(0).AcceptChanges()


        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Empties only the chart's table; nothing is written to the database.
    ''' </summary>
    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click
        dsMaster.Tables(0).Rows.Clear()
        dsMaster.Tables(0).AcceptChanges()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        ' For a project whose text is "P1", the header reads "P1", a line break, " Gantt View" and
        ' a final line break.
        UltraGanttViewPrintDocument1.Header.TextCenter = Me.cboProject.Text & vbCrLf & _
                                                         " Gantt View" & vbCrLf
        UltraPrintPreviewDialog1.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Copies the selected project's tasks and their material, equipment and labor lines into a new
    ''' named template, all inside one transaction.
    ''' </summary>
    Private Sub cmdSaveTemplate_Click(sender As Object, e As EventArgs) Handles cmdSaveTemplate.Click
        ' InputBox returns an empty string on Cancel, so both Cancel and a blank name stop here.
        Dim sTemplate As String = InputBox("Enter Template Name", "Project Template")
        If sTemplate.Length = 0 Then
            MsgBox("Please input a valid template name", MsgBoxStyle.Information)
            Return
        End If

        Dim cn As New SqlConnection(My.Settings.DBCONN)
        Dim da As SqlDataAdapter, da1 As SqlDataAdapter
        Dim ds As New DataSet
        Dim dr As DataRow, PROJECT_INDEXER As Object
        Dim dt As DataTable
        Dim cmd As New SqlCommand
        Dim oTrans As SqlTransaction
        ' TEMPLATE_INDEXER is the id of the template header row and the MASTER_ID of every task
        ' and line copied into it.
        Dim pdr As DataRow, TEMPLATE_INDEXER As Object = Guid.NewGuid

        Try
            cn.Open()
            ' While this transaction is pending, SqlClient rejects any command on cn that is not
            ' enlisted in it. That is why cmd and both adapters are given oTrans.
            oTrans = cn.BeginTransaction
            cmd = New SqlCommand
            cmd.Connection = cn
            cmd.Transaction = oTrans

            ' The name must be unique across all templates, whatever their branch.
            cmd.CommandText = "SELECT COUNT(*) FROM tblProjectTemplates WHERE TEMPLATENAME = @TEMPLATENAME"
            cmd.Parameters.AddWithValue("@TEMPLATENAME", sTemplate)
            Dim i As Object = cmd.ExecuteScalar
            If CShort(i) > 0 Then
                MsgBox("Cannot continue, template already exists.", MsgBoxStyle.Critical)
                ' Rolled back before returning; Finally still closes the connection.
                oTrans.Rollback()
                Return
            End If
            cmd.CommandText = "INSERT INTO tblProjectTemplates(INDEXER,TEMPLATENAME,BRANCH_INDEXER) " & _
                          "VALUES(@INDEXER,@TEMPLATENAME,@BRANCH_INDEXER)"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@INDEXER", TEMPLATE_INDEXER)
            cmd.Parameters.AddWithValue("@TEMPLATENAME", sTemplate)
            cmd.Parameters.AddWithValue("@BRANCH_INDEXER", oCURRENT_COMPANY)
            cmd.ExecuteNonQuery()

            da = New SqlDataAdapter("SELECT * FROM tblProjectTasks WHERE MASTER_ID=@MASTER_ID", cn)
            da.SelectCommand.Parameters.AddWithValue("@MASTER_ID", Me.cboProject.EditValue)
            SetTransaction(da, oTrans)
            da.Fill(ds, "jomaster")

            ' No template rows exist yet for the new id, so this fill gives an empty table with
            ' the template schema.
            da1 = New SqlDataAdapter("SELECT * FROM tblProjectTasksTemplate WHERE MASTER_ID=@MASTER_ID", cn)
            da1.SelectCommand.Parameters.AddWithValue("@MASTER_ID", TEMPLATE_INDEXER)
            SetTransaction(da1, oTrans)
            da1.Fill(ds, "jomastertmp")
            dt = ds.Tables("jomastertmp")

            For Each dr In ds.Tables("jomaster").Rows
                ' Each copied task gets a new id. The same id becomes the TASK_REFERENCE of its
                ' copied lines, which keeps lines and task linked.
                PROJECT_INDEXER = Guid.NewGuid
                pdr = dt.NewRow()
                pdr("INDEXER") = PROJECT_INDEXER
                pdr("MASTER_ID") = TEMPLATE_INDEXER
                ' TaskCode, TaskEndTime and WITHCHILD are not copied into the template row.
                pdr("TaskName") = dr("TaskName")
                pdr("TaskStartTime") = dr("TaskStartTime")
                pdr("TaskDuration") = dr("TaskDuration")
                pdr("ParentTaskID") = dr("ParentTaskID")
                pdr("TaskPercentComplete") = dr("TaskPercentComplete")
                pdr("AllProperties") = dr("AllProperties")
                pdr("SEQNO") = dr("SEQNO")
                dt.Rows.Add(pdr)
                ' ============= DETAILS IMAGE
                cmd.CommandText = "INSERT INTO tblProjectsDetailsTemplate " & _
                    "([INDEXER],[MASTER_ID],[TYPE],[ITEM_INDEXER],[QUANTITY],[UNITPRICE]" & _
                    ",[AMOUNT],[BQUANTITY],[BUNITPRICE],[BAMOUNT],[AQUANTITY],[AUNITPRICE],[AAMOUNT]" & _
                    ",[DELFLAG],[UNITMSR_INDEXER],[SPLIT],[BUNDLE],[CONVERSION],[PRICE_LINENUM],[TASK_REFERENCE]) " & _
                    "SELECT NEWID(),@MASTER_ID,[TYPE],[ITEM_INDEXER],[QUANTITY],[UNITPRICE]" & _
                    ",[AMOUNT],[BQUANTITY],[BUNITPRICE],[BAMOUNT],0,0,0" & _
                    ",[DELFLAG],[UNITMSR_INDEXER],[SPLIT],[BUNDLE],[CONVERSION],[PRICE_LINENUM]," & _
                    "@TASK_REFERENCE " & _
                    "FROM tblProjectsDetails WHERE TASK_REFERENCE=@SOURCE_REFERENCE"
                ' The statement just set copies all material lines of the source task in one
                ' INSERT...SELECT. NEWID() gives each copy its own id, MASTER_ID becomes the
                ' template and TASK_REFERENCE the new template task. AQUANTITY, AUNITPRICE and
                ' AAMOUNT start at 0, while the B columns carry over. Parameters are cleared
                ' because the same names are added again each time.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@TASK_REFERENCE", PROJECT_INDEXER)
                cmd.Parameters.AddWithValue("@MASTER_ID", TEMPLATE_INDEXER)
                cmd.Parameters.AddWithValue("@SOURCE_REFERENCE", dr("INDEXER"))
                cmd.ExecuteNonQuery()
                '=========== DETAILS EQUIPMENTS
                cmd.CommandText = "INSERT INTO tblProjectsDetailsEquipmentsTemplate" & _
                    "([INDEXER],[MASTER_ID],[TYPE],[ITEM_INDEXER],[QUANTITY],[UNITPRICE],[AMOUNT]" & _
                    ",[BQUANTITY],[BUNITPRICE],[BAMOUNT],[AQUANTITY],[AUNITPRICE],[AAMOUNT],[DELFLAG]" & _
                    ",[UNITMEASURE],[TASK_REFERENCE]) " & _
                    "SELECT NEWID(),@MASTER_ID,[TYPE],[ITEM_INDEXER],[QUANTITY],[UNITPRICE],[AMOUNT]" & _
                    ",[BQUANTITY],[BUNITPRICE],[BAMOUNT],0,0,0,[DELFLAG]" & _
                    ",[UNITMEASURE],@TASK_REFERENCE" & _
                    " FROM tblProjectsDetailsEquipments WHERE TASK_REFERENCE=@SOURCE_REFERENCE"
                ' Same copy for equipment lines, which carry UNITMEASURE in place of the material
                ' columns.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@TASK_REFERENCE", PROJECT_INDEXER)
                cmd.Parameters.AddWithValue("@MASTER_ID", TEMPLATE_INDEXER)
                cmd.Parameters.AddWithValue("@SOURCE_REFERENCE", dr("INDEXER"))
                cmd.ExecuteNonQuery()

                'DETAILS LABOR

                cmd.CommandText = "INSERT INTO tblProjectsDetailsLaborTemplate " & _
            "([INDEXER],[MASTER_ID],[DESCRIPTION],[UNITMEASURE],[QUANTITY]" & _
            ",[UNITPRICE] ,[AMOUNT],[BQUANTITY],[BUNITPRICE],[BAMOUNT],[AQUANTITY]" & _
            ",[AUNITPRICE],[AAMOUNT],[DELFLAG],[TASK_REFERENCE]) " & _
            "SELECT NEWID(),@MASTER_ID,[DESCRIPTION],[UNITMEASURE],[QUANTITY]" & _
            ",[UNITPRICE],[AMOUNT],[BQUANTITY],[BUNITPRICE],[BAMOUNT],0,0,0" & _
            ",[DELFLAG],@TASK_REFERENCE " & _
            " FROM tblProjectsDetailsLabor WHERE TASK_REFERENCE=@SOURCE_REFERENCE"
                ' Same copy for labor lines, keyed by DESCRIPTION and UNITMEASURE, with the A
                ' columns set to 0.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@TASK_REFERENCE", PROJECT_INDEXER)
                cmd.Parameters.AddWithValue("@MASTER_ID", TEMPLATE_INDEXER)
                cmd.Parameters.AddWithValue("@SOURCE_REFERENCE", dr("INDEXER"))
                cmd.ExecuteNonQuery()
            Next
            ' The template tasks are inserted after the loop, so their cost lines are written
            ' first. The commit below makes the header, the tasks and the lines stand or fall
            ' together.
            Dim cb As New SqlCommandBuilder(da1)
            da1.Update(ds, "jomastertmp")
            oTrans.Commit()
            MsgBox("Successfully saved", MsgBoxStyle.Information)
        Catch ex As Exception
            ' On an error no commit happens, and closing the connection in Finally ends the
            ' transaction without keeping any of the template.
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fills an empty project from a chosen template: copies the template's cost lines into the
    ''' project tables under new task ids, puts the renamed tasks into both tables as Added rows,
    ''' and then runs Save.
    ''' </summary>
    Private Sub cmdLoadTemplate_Click(sender As Object, e As EventArgs) Handles cmdLoadTemplate.Click
        Dim fLookup As New frmLookup
        ' currLookup and sReturn_Indexer are shared with frmLookup. The return id is reset first,
        ' so an empty value afterwards means nothing was picked.
        currLookup = LookupType.PROJECTTemplates
        sReturn_Indexer = ""
        fLookup.ShowDialog()

        If sReturn_Indexer.Length > 0 Then
            Dim cn As New SqlConnection(My.Settings.DBCONN)
            Dim da As SqlDataAdapter
            Dim ds As New DataSet
            Dim dr As DataRow, PROJECT_INDEXER As Object
            Dim cmd As New SqlCommand

            Try
                cn.Open()
                cmd.Connection = cn
                ' Only tasks already saved in the database count here; unsaved chart rows do not
                ' block the load.
                cmd.CommandText = "SELECT COUNT(*) FROM tblProjectTasks WHERE MASTER_ID = @MASTER_ID"
                cmd.Parameters.AddWithValue("@MASTER_ID", Me.cboProject.EditValue)
                If CShort(cmd.ExecuteScalar) > 0 Then
                    MsgBox("Cannot continue, project has items already.", MsgBoxStyle.Critical)
                    Return
                End If

                ' Template tasks arrive with their template ids, which the loop below replaces.
                da = New SqlDataAdapter("select * from tblProjectTasksTemplate WHERE MASTER_ID = @INDEXER", cn)
                da.SelectCommand.Parameters.AddWithValue("@INDEXER", sReturn_Indexer)
                dsMaster.Tables(0).Rows.Clear()
                dsMaster.Tables(0).AcceptChanges()
                da.Fill(dsMaster, "tasks")

                ' Save sends only tasksmain, which exists once Load has been pressed.
                If Not dsMaster.Tables.Contains("tasksmain") Then
                    Dim tMain As DataTable = dsMaster.Tables("tasks").Clone
                    tMain.TableName = "tasksMain"
                    dsMaster.Tables.Add(tMain)
                End If
                For Each dr In dsMaster.Tables("tasks").Rows
                    ' The new id becomes the task's INDEXER in the project and the TASK_REFERENCE
                    ' of every cost line copied for it.
                    PROJECT_INDEXER = Guid.NewGuid
                    '============ DETAILS MATERIALS
                    cmd.CommandText = "INSERT INTO tblProjectsDetails " & _
                        "([INDEXER],[MASTER_ID],[TYPE],[ITEM_INDEXER],[QUANTITY],[UNITPRICE]" & _
                        ",[AMOUNT],[BQUANTITY],[BUNITPRICE],[BAMOUNT],[AQUANTITY],[AUNITPRICE]" & _
                        ",[AAMOUNT],[DELFLAG],[UNITMSR_INDEXER],[SPLIT],[BUNDLE],[CONVERSION],[PRICE_LINENUM],[TASK_REFERENCE]) " & _
                        "SELECT NEWID(),@MASTER_ID,[TYPE],[ITEM_INDEXER],[QUANTITY],[UNITPRICE]" & _
                        ",[AMOUNT],[BQUANTITY],[BUNITPRICE],[BAMOUNT],0,0,0" & _
                        ",[DELFLAG],[UNITMSR_INDEXER],[SPLIT],[BUNDLE],[CONVERSION],[PRICE_LINENUM]," & _
                        "@TASK_REFERENCE " & _
                        "FROM tblProjectsDetailsTemplate WHERE TASK_REFERENCE=@SOURCE_REFERENCE"
                    ' Copies the template's material lines into tblProjectsDetails for the
                    ' selected project, with the A columns at 0. These inserts run on their own,
                    ' before Save and outside any transaction.
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@TASK_REFERENCE", PROJECT_INDEXER)
                    cmd.Parameters.AddWithValue("@MASTER_ID", Me.cboProject.EditValue)
                    cmd.Parameters.AddWithValue("@SOURCE_REFERENCE", dr("INDEXER"))
                    cmd.ExecuteNonQuery()
                    '=========== DETAILS EQUIPMENT
                    cmd.CommandText = "INSERT INTO tblProjectsDetailsEquipments" & _
                        "([INDEXER],[MASTER_ID],[TYPE],[ITEM_INDEXER],[QUANTITY],[UNITPRICE],[AMOUNT]" & _
                        ",[BQUANTITY],[BUNITPRICE],[BAMOUNT],[AQUANTITY],[AUNITPRICE],[AAMOUNT],[DELFLAG]" & _
                        ",[UNITMEASURE],[TASK_REFERENCE])" & _
                        " SELECT NEWID(),@MASTER_ID,[TYPE],[ITEM_INDEXER],[QUANTITY],[UNITPRICE],[AMOUNT]" & _
                        ",[BQUANTITY],[BUNITPRICE],[BAMOUNT],0,0,0,[DELFLAG]" & _
                        ",[UNITMEASURE],@TASK_REFERENCE" & _
                        " FROM tblProjectsDetailsEquipmentsTemplate WHERE TASK_REFERENCE=@SOURCE_REFERENCE"
                    ' Same copy for equipment lines into tblProjectsDetailsEquipments.
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@TASK_REFERENCE", PROJECT_INDEXER)
                    cmd.Parameters.AddWithValue("@MASTER_ID", Me.cboProject.EditValue)
                    cmd.Parameters.AddWithValue("@SOURCE_REFERENCE", dr("INDEXER"))
                    cmd.ExecuteNonQuery()
                    '=========== DETAILS LABOR
                    cmd.CommandText = "INSERT INTO tblProjectsDetailsLabor " & _
                        "([INDEXER],[MASTER_ID],[DESCRIPTION],[UNITMEASURE],[QUANTITY]" & _
                        ",[UNITPRICE] ,[AMOUNT],[BQUANTITY],[BUNITPRICE],[BAMOUNT],[AQUANTITY]" & _
                        ",[AUNITPRICE],[AAMOUNT],[DELFLAG],[TASK_REFERENCE]) " & _
                        "SELECT NEWID(),@MASTER_ID,[DESCRIPTION],[UNITMEASURE],[QUANTITY]" & _
                        ",[UNITPRICE],[AMOUNT],[BQUANTITY],[BUNITPRICE],[BAMOUNT],0,0,0" & _
                        ",[DELFLAG],@TASK_REFERENCE " & _
                        " FROM tblProjectsDetailsLaborTemplate WHERE TASK_REFERENCE=@SOURCE_REFERENCE"
                    ' Same copy for labor lines into tblProjectsDetailsLabor.
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@TASK_REFERENCE", PROJECT_INDEXER)
                    cmd.Parameters.AddWithValue("@MASTER_ID", Me.cboProject.EditValue)
                    cmd.Parameters.AddWithValue("@SOURCE_REFERENCE", dr("INDEXER"))
                    cmd.ExecuteNonQuery()
                    ' SetAdded is only allowed on Unchanged rows, so the new id is accepted first. The
                    ' task takes the id its copied lines carry as TASK_REFERENCE.
                    dr("INDEXER") = PROJECT_INDEXER
                    dr.AcceptChanges()
                    dr.SetAdded()
                    ' ImportRow keeps the row's values and its Added state, so the Added pass of
                    ' cmdSave_Click inserts it under the selected project.
                    dsMaster.Tables("tasksmain").ImportRow(dr)
                Next
                ' Runs the Save handler, which also needs cboProject.Text to be non-empty.
                cmdSave.PerformClick()
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
            Finally
                cn.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Appends the tasks of the project whose id is written into the query text, not the one chosen
    ''' in cboProject, to the chart's table in SEQNO order.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim cn As New SqlConnection(My.Settings.DBCONN)
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim dr As DataRow
        Try
            cn.Open()
            da = New SqlDataAdapter("select * from tblProjectTasks WHERE MASTER_ID = 'D5392ED5-A4C5-4AA4-B06C-A0D685E0552B' ORDER BY SEQNO", cn)
            da.Fill(ds, "PRJ")

            Dim dt As DataTable
            dt = ds.Tables("PRJ")
            dt.Columns.Add("ID", GetType(Guid))
            Dim dtTarget As DataTable = dsMaster.Tables("tasks")
            Dim drTarget As DataRow
            ' Rows are appended to the chart's table without clearing it; a task already in it is
            ' not added again. Because they never enter tasksmain, Save does not send them.
            For Each dr In dt.Rows
                If dtTarget.Select("INDEXER='" & dr("INDEXER").ToString & "'").Length > 0 Then Continue For
                drTarget = dtTarget.NewRow
                drTarget("INDEXER") = dr("INDEXER")
                drTarget("TaskCode") = dr("TaskCode")
                ' The copy is assigned to the selected project rather than the source project.
                drTarget("MASTER_ID") = Me.cboProject.EditValue
                drTarget("TaskName") = dr("TaskName")
                drTarget("TaskStartTime") = dr("TaskStartTime")
                drTarget("TaskEndTime") = dr("TaskEndTime")
                drTarget("TaskDuration") = dr("TaskDuration")
                drTarget("ParentTaskID") = dr("ParentTaskID")
                drTarget("TaskPercentComplete") = dr("TaskPercentComplete")
                drTarget("AllProperties") = dr("AllProperties")
                drTarget("SEQNO") = dr("SEQNO")
                dtTarget.Rows.Add(drTarget)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            cn.Close()
        End Try

    End Sub

    Private Sub UltraGanttView1_TextChanged(sender As Object, e As EventArgs) Handles UltraGanttView1.TextChanged

    End Sub

    Private Sub UltraGanttView1_Validated(sender As Object, e As EventArgs) Handles UltraGanttView1.Validated

    End Sub

    ''' <summary>
    ''' Mirrors a chart deletion in tasksmain. A row added since the last save is removed outright,
    ''' so nothing is sent. Otherwise the row becomes Deleted and cmdSave_Click deletes it and its
    ''' detail rows. Needs the tasksmain table.
    ''' </summary>
    Private Sub UltraGanttView1_TaskDeleting(sender As Object, e As Infragistics.Win.UltraWinGanttView.TaskDeletingEventArgs) Handles UltraGanttView1.TaskDeleting
        Dim curTask As Task
        Dim drs() As DataRow
        curTask = e.Task
        drs = dsMaster.Tables("tasksmain").Select("INDEXER='" & curTask.Id.ToString & "'")
        If drs.Count > 0 Then
            drs(0).Delete()
        End If
    End Sub

    Private Sub cmdLoad_Click(sender As Object, e As EventArgs) Handles cmdLoad.Click

        If Me.cboProject.Text.Length > 0 Then
            Dim cn As New SqlConnection(My.Settings.DBCONN)
            Dim da As SqlDataAdapter

            Dim oldCursor As Cursor = Cursor.Current
            Cursor.Current = Cursors.WaitCursor
            Try
                cn.Open()
                da = New SqlDataAdapter("SELECT * FROM tblProjectTasks " & _
                                        "WHERE MASTER_ID = @PROJECT_INDEXER " & _
                                        "ORDER BY SEQNO", cn)
                da.SelectCommand.Parameters.AddWithValue("@PROJECT_INDEXER", Me.cboProject.EditValue)
                ' tasksMain is filled first and created on the first call. With the adapter's
                ' default settings, filled rows are Unchanged, so only later edits show up in
                ' GetChanges.
                da.Fill(dsMaster, "tasksMain")
                ' Tables(0) is the chart's "tasks" table. It is emptied and refilled by the same
                ' query, so both tables start with the same rows.
                dsMaster.Tables(0).Rows.Clear()
                dsMaster.Tables(0).AcceptChanges()
                da.Fill(dsMaster, "tasks")

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
            Finally
                cn.Close()
            End Try
            ' The Catch does not rethrow, so the cursor is restored after both success and
            ' failure.
            Cursor.Current = oldCursor
        Else
            ' With no project chosen, the chart is simply emptied.
            Me.dsMaster.Tables(0).Rows.Clear()
            Me.dsMaster.Tables(0).AcceptChanges()
        End If
    End Sub
End Class
