' Shows project tasks from a SQL Server table in an Infragistics Gantt view and lets the user
' reload them. The Load handler builds one project, defines extra task columns, fills the shared
' dsMaster table "tasks" and binds the calendar info to it, then orders and hides the view's grid
' columns. cmdLoad_Click later refills that same table for one fixed master id, so the bound view
' updates without being rebound. The Load handler must run first, since cmdLoad_Click relies on
' the binding and custom columns it sets up.
Imports Infragistics.Win.UltraWinGanttView
Imports Infragistics.Win.UltraWinSchedule


Public Class frmJobMaster
    ''' <summary>
    ''' Holds the "tasks" table that both the Load handler and cmdLoad_Click fill; the calendar info
    ''' stays bound to it, so it is refilled in place and never replaced.
    ''' </summary>
    Dim dsMaster As DataSet = New DataSet

    Private Sub frmJobMaster_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Makes task binding use this form's BindingContext, so the bound rows share the form's
        ' currency management.
        UltraCalendarInfo1.DataBindingsForTasks.BindingContextControl = Me

        Dim prjTemplate As Project = UltraCalendarInfo1.Projects.Add("Fabrikam", Date.Today)
        prjTemplate.Key = "Fabrikam"

        UltraGanttView1.CalendarInfo = UltraCalendarInfo1
        ' Index 1 is used because the calendar info keeps its built-in unassigned project at index
        ' 0, which leaves the project added above at index 1.
        UltraGanttView1.Project = UltraGanttView1.CalendarInfo.Projects(1)

        ' Custom columns are added before binding so the grid has them when rows arrive; each
        ' defaults to an empty string or 0 for tasks with no value.
        UltraCalendarInfo1.CustomTaskColumns.Add("TaskCode", GetType(String), False, "")


        ' The estimate and day columns are Int16, so each holds values from -32768 to 32767.
        UltraCalendarInfo1.CustomTaskColumns.Add("Optimistic", GetType(System.Int16), False, 0)
        UltraCalendarInfo1.CustomTaskColumns.Add("MostLikely", GetType(System.Int16), False, 0)
        UltraCalendarInfo1.CustomTaskColumns.Add("Pessimistic", GetType(System.Int16), False, 0)
        UltraCalendarInfo1.CustomTaskColumns.Add("CDay", GetType(System.Int16), False, 0)
        UltraCalendarInfo1.CustomTaskColumns.Add("Use", GetType(System.Int16), False, 0)
        UltraCalendarInfo1.CustomTaskColumns.Add("Net", GetType(System.Int16), False, 0)
        UltraCalendarInfo1.CustomTaskColumns.Add("DaysToStart", GetType(System.Int16), False, 0)
        ' this is to tell XmlSerialization that these columns added above should be serialized
        UltraCalendarInfo1.CustomTaskColumns("TaskCode").IsPersisted = True

        UltraCalendarInfo1.CustomTaskColumns("MostLikely").IsPersisted = True
        UltraCalendarInfo1.CustomTaskColumns("Pessimistic").IsPersisted = True
        UltraCalendarInfo1.CustomTaskColumns("CDay").IsPersisted = True
        UltraCalendarInfo1.CustomTaskColumns("Use").IsPersisted = True
        UltraCalendarInfo1.CustomTaskColumns("Net").IsPersisted = True
        UltraCalendarInfo1.CustomTaskColumns("DaysToStart").IsPersisted = True
        UltraCalendarInfo1.CustomTaskColumns("Optimistic").IsPersisted = True

        Dim conn As New SqlClient.SqlConnection(My.Settings.DBCONN)
        Dim ds As New DataSet
        Try
            conn.Open()
            Dim da As New SqlClient.SqlDataAdapter("SELECT * FROM tblProjectTasks WHERE MASTER_ID = @PROJECT_INDEXER ORDER BY SEQNO", conn)
            ' Comparing MASTER_ID with a null parameter matches no rows under standard SQL null
            ' comparison, so this fill mainly creates the tasks table and its columns for the
            ' bindings below.
            da.SelectCommand.Parameters.AddWithValue("@PROJECT_INDEXER", DBNull.Value)
            da.Fill(Me.dsMaster, "tasks")

            ' Binding to the table itself is what lets cmdLoad_Click refresh the view just by
            ' refilling it.
            Me.UltraCalendarInfo1.DataBindingsForTasks.SetDataBinding(dsMaster, "tasks")
            UltraCalendarInfo1.DataBindingsForTasks.NameMember = "TaskName"
            UltraCalendarInfo1.DataBindingsForTasks.DurationMember = "TaskDuration"
            UltraCalendarInfo1.DataBindingsForTasks.StartDateTimeMember = "TaskStartTime"
            UltraCalendarInfo1.DataBindingsForTasks.IdMember = "INDEXER"
            UltraCalendarInfo1.DataBindingsForTasks.ParentTaskIdMember = "ParentTaskID"

            UltraCalendarInfo1.DataBindingsForTasks.PercentCompleteMember = "TaskPercentComplete"
            ' Task properties not mapped to a member above, such as the custom columns marked as
            ' persisted, are stored in this field.
            UltraCalendarInfo1.DataBindingsForTasks.AllPropertiesMember = "AllProperties"
        Catch ex As Exception
            ' On failure the message is shown and the form still opens; the grid settings below
            ' run either way.
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            ' Fill leaves open a connection that was already open, so it is closed here on both
            ' paths.
            conn.Close()
        End Try

        ' Column settings are looked up by key, so these custom keys must match the names given to
        ' CustomTaskColumns.Add above; renaming one means changing both.
        UltraGanttView1.GridSettings.ColumnSettings("TaskCode").VisiblePosition = 0


        UltraGanttView1.GridSettings.ColumnSettings("Name").VisiblePosition = 1
        UltraGanttView1.GridSettings.ColumnSettings("Resources").VisiblePosition = 2
        UltraGanttView1.GridSettings.ColumnSettings("PercentComplete").VisiblePosition = 3

        UltraGanttView1.GridSettings.ColumnSettings("Optimistic").VisiblePosition = 4
        UltraGanttView1.GridSettings.ColumnSettings("MostLikely").VisiblePosition = 5
        UltraGanttView1.GridSettings.ColumnSettings("Pessimistic").VisiblePosition = 6
        UltraGanttView1.GridSettings.ColumnSettings("CDay").VisiblePosition = 7
        UltraGanttView1.GridSettings.ColumnSettings("Use").VisiblePosition = 8
        UltraGanttView1.GridSettings.ColumnSettings("Net").VisiblePosition = 9
        UltraGanttView1.GridSettings.ColumnSettings("StartDateTime").VisiblePosition = 10
        UltraGanttView1.GridSettings.ColumnSettings("EndDateTime").VisiblePosition = 11
        UltraGanttView1.GridSettings.ColumnSettings("Duration").VisiblePosition = 12


        ' DaysToStart sits after Duration rather than beside the other custom columns; positions 0
        ' to 18 give the left-to-right order.
        UltraGanttView1.GridSettings.ColumnSettings("DaysToStart").VisiblePosition = 13
        UltraGanttView1.GridSettings.ColumnSettings("Dependencies").VisiblePosition = 14
        UltraGanttView1.GridSettings.ColumnSettings("Constraint").VisiblePosition = 15
        UltraGanttView1.GridSettings.ColumnSettings("Deadline").VisiblePosition = 16

        UltraGanttView1.GridSettings.ColumnSettings("Milestone").VisiblePosition = 17
        UltraGanttView1.GridSettings.ColumnSettings("Notes").VisiblePosition = 18

        UltraGanttView1.GridSettings.ColumnSettings("RowNumber").Visible = Infragistics.Win.DefaultableBoolean.False
        UltraGanttView1.GridSettings.ColumnSettings("ConstraintDateTime").Visible = Infragistics.Win.DefaultableBoolean.False
    End Sub

    Private Sub cmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose1.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub UltraGanttView1_ActiveTaskChanged(sender As System.Object, e As Infragistics.Win.UltraWinGanttView.ActiveTaskChangedEventArgs) Handles UltraGanttView1.ActiveTaskChanged

    End Sub

    Private Sub UltraGanttView1_ActiveTaskChanging(sender As System.Object, e As Infragistics.Win.UltraWinGanttView.ActiveTaskChangingEventArgs) Handles UltraGanttView1.ActiveTaskChanging

    End Sub

    Private Sub UltraGanttView1_CellActivated(sender As Object, e As Infragistics.Win.UltraWinGanttView.CellActivatedEventArgs) Handles UltraGanttView1.CellActivated
    End Sub

    Private Sub UltraGanttView1_CellDeactivating(sender As Object, e As Infragistics.Win.UltraWinGanttView.CellDeactivatingEventArgs) Handles UltraGanttView1.CellDeactivating

    End Sub

    Private Sub UltraGanttView1_Click(sender As Object, e As System.EventArgs) Handles UltraGanttView1.Click
    End Sub

    Private Sub cboProject_EditValueChanged(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub cmdDelete_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub cmdNew_Click(sender As System.Object, e As System.EventArgs)
    End Sub


    Private Sub cmdPrint_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub cmdSaveTemplate_Click(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub cmdLoadTemplate_Click(sender As System.Object, e As System.EventArgs)
    End Sub
    Private Sub UltraGanttView1_TextChanged(sender As System.Object, e As System.EventArgs) Handles UltraGanttView1.TextChanged

    End Sub
    Private Sub UltraGanttView1_Validated(sender As System.Object, e As System.EventArgs) Handles UltraGanttView1.Validated
    End Sub

    Private Sub cmdLoad_Click(sender As System.Object, e As System.EventArgs) Handles cmdLoad1.Click
        Dim conn As New SqlClient.SqlConnection(My.Settings.DBCONN)
        ' The current cursor is saved so it can be put back once the load ends.
        Dim oldCursor As System.Windows.Forms.Cursor = System.Windows.Forms.Cursor.Current
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Try
            conn.Open()
            ' The master id is fixed in the query text, so each click reloads the same set of
            ' tasks, ordered by SEQNO.
            Dim da As New SqlClient.SqlDataAdapter("SELECT * FROM tblProjectTasks WHERE MASTER_ID = 'D5392ED5-A4C5-4AA4-B06C-A0D685E0552B' ORDER BY SEQNO", conn)
            ' Fill adds to the existing bound table, so the rows already in it are cleared first.
            If dsMaster.Tables.Contains("tasks") Then dsMaster.Tables("tasks").Clear()
            ' Rows go into the table bound in the Load handler, so the Gantt view shows them
            ' without rebinding.
            da.Fill(dsMaster, "tasks")
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            conn.Close()
        End Try
        ' Restoring after the Try block puts the cursor back whether the load worked or failed,
        ' but only once any error box has been closed.
        System.Windows.Forms.Cursor.Current = oldCursor
    End Sub
End Class
