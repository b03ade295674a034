' Loads lookup and project data into the job-details form and sets up a Gantt view over one
' calendar project, with task fields bound to named data columns and the grid trimmed to task
' code, name and resources. A link handler opens a modal lookup for the active task and then
' recomputes the total.
Imports Infragistics.Win
Imports System.Data.SqlClient
Partial Public Class frmJobDetails
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Components"

    ''' <summary>
    ''' The vendor, position and unit-measure tables are filled without a filter, while the
    ''' equipment items and all-projects tables are filled for oCURRENT_COMPANY only.
    ''' </summary>
    Private Sub frmJobDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '======SHARED
        Me.TblVendorsTableAdapter.Fill(Me.SUBCONTRACTORS.tblVendors)
        Me.SprLoadEmployeePositionsTableAdapter.Fill(Me.EMPLOYEE_POSITIONS.sprLoadEmployeePositions)
        Me.TblItemUnitMeasuresTableAdapter.Fill(Me.UNITMEASURE.tblItemUnitMeasures)
        '==end

        Me.SprLoadItems_EquipmentTableAdapter.Fill(Me.ITEM_INQUIRY_EQUIPMENTS.sprLoadItems_Equipment, oCURRENT_COMPANY)

        Me.SprLoadProjectsAllTableAdapter.Fill(Me.PROJECTS_ALL.sprLoadProjectsAll, oCURRENT_COMPANY)

        ' Makes the form the binding context for task data bindings, so currency of the bound
        ' tasks follows this form.
        UltraCalendarInfo1.DataBindingsForTasks.BindingContextControl = Me


        Dim sProject As Infragistics.Win.UltraWinSchedule.Project = UltraCalendarInfo1.Projects.Add("Duros", Date.Today)
        sProject.Key = "Duros"
        ' This line of code binds the scheduling components to the data.
        UltraGanttView1.CalendarInfo = UltraCalendarInfo1
        ' The view is pointed at index 1 of the Projects collection, which is where the code
        ' expects the "Duros" project added above to sit.
        UltraGanttView1.Project = UltraGanttView1.CalendarInfo.Projects(1)
        ' Adds a TaskCode string column for tasks; it must exist before the grid column settings
        ' below refer to "TaskCode" by name.
        UltraCalendarInfo1.CustomTaskColumns.Add("TaskCode", GetType(System.String), False, "")
        Dim dbConnection As New SqlConnection(My.Settings.DBCONN)
        Dim ds As New DataSet
        Try
            dbConnection.Open()

            ' Each binding member names the data column that supplies a task property, so the
            ' source data must use exactly these column names.
            UltraCalendarInfo1.DataBindingsForTasks.NameMember = "TaskName"
            UltraCalendarInfo1.DataBindingsForTasks.DurationMember = "TaskDuration"
            UltraCalendarInfo1.DataBindingsForTasks.StartDateTimeMember = "TaskStartTime"
            ' IdMember and ParentTaskIdMember form the hierarchy: a row whose ParentTaskID equals
            ' another row's INDEXER appears as that task's child.
            UltraCalendarInfo1.DataBindingsForTasks.IdMember = "INDEXER"
            UltraCalendarInfo1.DataBindingsForTasks.ParentTaskIdMember = "ParentTaskID"
            UltraCalendarInfo1.DataBindingsForTasks.PercentCompleteMember = "TaskPercentComplete"
            UltraCalendarInfo1.DataBindingsForTasks.AllPropertiesMember = "AllProperties"
            ' Clearing the sorted fields leaves tasks in the order the data supplies them.
            UltraCalendarInfo1.Tasks.SortedFields.Clear()
        Catch eX As Exception
            ' Any failure is shown in a message box and loading goes on; the Finally always closes
            ' the connection.
            MsgBox(eX.ToString, vbCritical)
        Finally
            dbConnection.Close()
        End Try

        ' Positions 0, 1 and 2 put TaskCode, Name and Resources first; the remaining built-in
        ' columns are hidden.
        UltraGanttView1.GridSettings.ColumnSettings("TaskCode").VisiblePosition = 0
        UltraGanttView1.GridSettings.ColumnSettings("Name").VisiblePosition = 1
        UltraGanttView1.GridSettings.ColumnSettings("Resources").VisiblePosition = 2
        UltraGanttView1.GridSettings.ColumnSettings("PercentComplete").Visible = Infragistics.Win.DefaultableBoolean.False
        UltraGanttView1.GridSettings.ColumnSettings("StartDateTime").Visible = Infragistics.Win.DefaultableBoolean.False
        UltraGanttView1.GridSettings.ColumnSettings("EndDateTime").Visible = Infragistics.Win.DefaultableBoolean.False
        UltraGanttView1.GridSettings.ColumnSettings("Duration").Visible = Infragistics.Win.DefaultableBoolean.False
        UltraGanttView1.GridSettings.ColumnSettings("Dependencies").Visible = Infragistics.Win.DefaultableBoolean.False
        UltraGanttView1.GridSettings.ColumnSettings("Constraint").Visible = Infragistics.Win.DefaultableBoolean.False
        UltraGanttView1.GridSettings.ColumnSettings("Deadline").Visible = Infragistics.Win.DefaultableBoolean.False
        UltraGanttView1.GridSettings.ColumnSettings("Milestone").Visible = Infragistics.Win.DefaultableBoolean.False
        UltraGanttView1.GridSettings.ColumnSettings("Notes").Visible = Infragistics.Win.DefaultableBoolean.False
        UltraGanttView1.GridSettings.ColumnSettings("RowNumber").Visible = Infragistics.Win.DefaultableBoolean.False
        UltraGanttView1.GridSettings.ColumnSettings("ConstraintDateTime").Visible = Infragistics.Win.DefaultableBoolean.False

    End Sub

    Private Sub cboProject_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProject.EditValueChanged
    End Sub

    Private Sub lnkAddRawItem_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAddRawItem.LinkClicked
        If UltraGanttView1.ActiveTask Is Nothing Then Exit Sub
        ' The lookup mode is set before the dialog opens so frmLookup can act as the add-raw-item
        ' lookup.
        currLookup = LookupType.PROJECTADDRawItem
        Dim l As New frmLookup
        l.tblInfo = PROJECT_MATERIALS.sprLoadProjectMaterialsSection
        ' A task must be active in the Gantt view. With none, the handler returns above without
        ' showing the lookup.
        l.oCurrentTask = UltraGanttView1.ActiveTask.Id
        l.ShowDialog()
        ' ShowDialog is modal, so the total is recomputed only after the lookup closes, picking up
        ' any added items.
        ComputeTotal()
    End Sub
#End Region
End Class
