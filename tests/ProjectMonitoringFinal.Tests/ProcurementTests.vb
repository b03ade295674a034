Imports ProjectMonitoringFinal
Imports Xunit

''' <summary>
''' The "app" collection makes xUnit run these tests one at a time, never in parallel with each
''' other or with other classes in that collection.
''' </summary>
<Collection("app")>
Public Class ProcurementTests
    Private Shared ReadOnly Project As New Guid("E1300000-0000-0000-0000-000000000001")
    Private Shared ReadOnly Reyes As New Guid("B5000000-0000-0000-0000-000000000001")
    ''' <summary>
    ''' xUnit builds a new instance for every test, so the constructor runs each time. This shared
    ''' flag lets only the first run insert the contract, which keeps rows with fixed INDEXER values
    ''' from being inserted twice.
    ''' </summary>
    Private Shared seeded As Boolean

    ' A contract of its own: two parent tasks with two subtasks each, materials on three subtasks, a subcon share on one.
    Public Sub New()
        If seeded Then Return
        seeded = True
        Execute("INSERT INTO tblProjectsMaster (INDEXER, BRANCH_INDEXER, CONTRACTNAME, ACTIVE, DELFLAG) VALUES (@p0, @p1, 'Warehouse Annex', 1, 0)", Project, CompanyId)
        ' The dates drive the lookup test. With the range 8 to 16 January, Clearing (4 to 6) ends
        ' before it and is left out. Grading (6 to 9), Trusses (11 to 14) and Sheets (15 to 20)
        ' overlap it, so they are listed together with both parents.
        Execute("INSERT INTO tblProjectTasks (INDEXER, MASTER_ID, TaskCode, TaskName, TaskStartTime, TaskEndTime, ParentTaskID) VALUES " &
                "('E1300000-0000-0000-0000-000000000011', @p0, '1', 'Earthworks', '2027-01-04T00:00:00', '2027-01-09T00:00:00', NULL), " &
                "('E1300000-0000-0000-0000-000000000012', @p0, '1.1', 'Clearing', '2027-01-04T00:00:00', '2027-01-06T00:00:00', 'E1300000-0000-0000-0000-000000000011'), " &
                "('E1300000-0000-0000-0000-000000000013', @p0, '1.2', 'Grading', '2027-01-06T00:00:00', '2027-01-09T00:00:00', 'E1300000-0000-0000-0000-000000000011'), " &
                "('E1300000-0000-0000-0000-000000000014', @p0, '2', 'Roofing', '2027-01-11T00:00:00', '2027-01-20T00:00:00', NULL), " &
                "('E1300000-0000-0000-0000-000000000015', @p0, '2.1', 'Trusses', '2027-01-11T00:00:00', '2027-01-14T00:00:00', 'E1300000-0000-0000-0000-000000000014'), " &
                "('E1300000-0000-0000-0000-000000000016', @p0, '2.2', 'Sheets', '2027-01-15T00:00:00', '2027-01-20T00:00:00', 'E1300000-0000-0000-0000-000000000014')", Project)
        ' The item ids match constants in RequestTests: sand goes on Grading, rebar on Trusses and
        ' cement on Sheets. That is why the procurement report expects SND-001 then RSB-012 once
        ' Sheets has been unticked.
        Execute("INSERT INTO tblProjectsDetails (INDEXER, MASTER_ID, TYPE, ITEM_INDEXER, QUANTITY, UNITPRICE, AMOUNT, DELFLAG, UNITMSR_INDEXER, TASK_REFERENCE) VALUES " &
                "(NEWID(), @p0, 'Materials', 'B3000000-0000-0000-0000-000000000002', 10, 900, 9000, 0, 'B2000000-0000-0000-0000-000000000003', 'E1300000-0000-0000-0000-000000000013'), " &
                "(NEWID(), @p0, 'Materials', 'B3000000-0000-0000-0000-000000000003', 20, 320, 6400, 0, 'B2000000-0000-0000-0000-000000000001', 'E1300000-0000-0000-0000-000000000015'), " &
                "(NEWID(), @p0, 'Materials', 'B3000000-0000-0000-0000-000000000001', 50, 250, 12500, 0, 'B2000000-0000-0000-0000-000000000002', 'E1300000-0000-0000-0000-000000000016')", Project)
        ' PERCENTAGE is stored as a fraction, and 0.3 is what the percent-per-task grid shows as
        ' 30.00 for Trusses.
        Execute("INSERT INTO tblProjectsDetailsSubCon (INDEXER, MASTER_ID, SUBCON_INDEXER, DELFLAG, TASK_REFERENCE, PERCENTAGE) VALUES (NEWID(), @p0, @p1, 0, 'E1300000-0000-0000-0000-000000000015', 0.3)", Project, Reyes)
    End Sub

    Private Shared Function GridOf(tree As DevExpress.XtraTreeList.TreeList) As DataGridView
        ' The tree is read through the one DataGridView it hosts as a child. Single throws if
        ' there is none or more than one.
        Return tree.Controls.OfType(Of DataGridView).Single
    End Function

    Private Shared Function Cell(r As DataGridViewRow, field As String) As DataGridViewCell
        ' Each grid column's Tag holds its TreeListColumn, so a cell is found by the tree's field
        ' name rather than by column position. Single fails the test if the field is absent or
        ' appears twice.
        Return r.Cells.Cast(Of DataGridViewCell).Single(Function(c) CType(c.OwningColumn.Tag, DevExpress.XtraTreeList.Columns.TreeListColumn).FieldName = field)
    End Function

    Private Shared Function RowOf(grid As DataGridView, task As String) As DataGridViewRow
        ' Task names must be unique within the grid, because Single throws on a second match.
        Return grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(Cell(r, "TaskName").Value) = task)
    End Function

    ' Puts a value in a cell as the user does; False when the tree refuses the editor.
    Private Shared Function Edit(grid As DataGridView, task As String, column As String, value As Object) As Boolean
        grid.CurrentCell = Cell(RowOf(grid, task), column)
        ' BeginEdit gives False when the cell refuses to enter edit mode, which is how a parent
        ' task's locked tick box shows up.
        If Not grid.BeginEdit(True) Then Return False
        If TypeOf grid.CurrentCell Is DataGridViewCheckBoxCell Then
            ' A check box cell has no text editing control, so the value goes straight to the
            ' editing cell. The cell is then marked dirty so that EndEdit commits it.
            CType(grid.CurrentCell, IDataGridViewEditingCell).EditingCellFormattedValue = value
            grid.NotifyCurrentCellDirty(True)
        Else
            grid.EditingControl.Text = CStr(value)
        End If
        ' The result is EndEdit's, so a value the tree rejects when it is committed also gives
        ' False.
        Return grid.EndEdit()
    End Function

    Private Shared Function Names(grid As DataGridView, Optional parentsOnly As Boolean = False) As String()
        ' With parentsOnly set, a row is kept only when its Tag, a TreeListNode, has children.
        ' OrElse skips that cast entirely when every row is wanted.
        Return (From r In grid.Rows.Cast(Of DataGridViewRow) Where Not parentsOnly OrElse CType(r.Tag, DevExpress.XtraTreeList.Nodes.TreeListNode).HasChildren Select CStr(Cell(r, "TaskName").Value)).ToArray
    End Function

    <Fact>
    Public Sub MaterialProcurement_TicksLeafTasksInTheRange_StoresThemAndShowsTheirMaterials()
        Dim f As frmMaterialProcurement = Nothing
        AppFixture.Run(Sub()
                           f = Open(Of frmMaterialProcurement)()
                           Assert.Contains("Warehouse Annex", CType(f.cboProject.Properties.DataSource, BindingSource).List.Cast(Of DataRowView).Select(Function(r) CStr(r("CONTRACTNAME"))))
                           ' Both date boxes start at today.
                           Assert.Equal(Today, f.txtFrom.EditValue)
                           Assert.Equal(Today, f.txtTo.EditValue)
                       End Sub)
        ' Loading before a project is chosen produces only the validation message.
        Assert.Equal({"Please select a valid project and try again"}, AppFixture.MessagesOf(Sub() f.cmdLoadTasks.PerformClick()))
        Assert.Empty(AppFixture.MessagesOf(
            Sub()
                f.cboProject.EditValue = Project
                f.txtFrom.EditValue = #1/8/2027#
                f.txtTo.EditValue = #1/16/2027#
                ' WhenShown is set up before the Load click, because the lookup appears during
                ' that click.
                WhenShown(Of frmJobTaskLookup)(
                    Sub(lookup)
                        Dim grid = GridOf(lookup.TreeList1)
                        Assert.Equal({"Earthworks", "Grading", "Roofing", "Trusses", "Sheets"}, Names(grid))
                        Assert.Equal({"Earthworks", "Roofing"}, Names(grid, True))
                        ' Roofing is a parent, so its tick box can't be edited; only leaf tasks
                        ' can be chosen.
                        Assert.False(Edit(grid, "Roofing", "SELECTED", True))
                        Assert.True(Edit(grid, "Grading", "SELECTED", True))
                        Assert.True(Edit(grid, "Trusses", "SELECTED", True))
                        Assert.True(Edit(grid, "Sheets", "SELECTED", True))
                        ' Sheets is ticked and then unticked, so the final untick must win. The
                        ' selection ends as Grading and Trusses.
                        Assert.True(Edit(grid, "Sheets", "SELECTED", False))
                        lookup.cmdSelect.PerformClick()
                    End Sub)
                f.cmdLoadTasks.PerformClick()
            End Sub))
        ' An error left in dialogError after the dialog has been worked is rethrown here. This way
        ' a failed assertion inside the lookup callback fails this test.
        If dialogError IsNot Nothing Then Throw dialogError
        ' Only rows for the current user are read, ordered by the tasks' SEQNO, so the stored
        ' picks come back in task order.
        Dim stored = AppFixture.Query("SELECT t.TaskName FROM tblProjectItemProcurementItems x JOIN tblProjectTasks t ON t.INDEXER = x.TASK_INDEXER WHERE x.USER_INDEXER = @p0 ORDER BY t.SEQNO", UserId)
        Assert.Equal({"Grading", "Trusses"}, stored.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        AppFixture.Run(Sub()
                           Dim shown = CType(f.CrystalReportViewer1.Controls.OfType(Of DataGridView).Single.DataSource, DataTable)
                           ' The cement on Sheets is absent because Sheets was unticked. Each of
                           ' the other two ticked tasks brings one material.
                           Assert.Equal({"SND-001", "RSB-012"}, shown.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("ITEMNAME_NUMBER"))))
                           Assert.Equal({"Grading", "Trusses"}, shown.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("TaskName"))))
                           Assert.Contains(f.CrystalReportViewer1.Controls.OfType(Of Label), Function(l) l.Text.Contains("PROJECTNAME: Warehouse Annex"))
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub PercentPerTask_LoadsTheTreeWithPercentages_SaveStoresTheEdits()
        Dim f As frmPercentagePerTask = Nothing
        AppFixture.Run(Sub()
                           f = Open(Of frmPercentagePerTask)()
                           Assert.Contains("Warehouse Annex", CType(f.cboProject.Properties.DataSource, BindingSource).List.Cast(Of DataRowView).Select(Function(r) CStr(r("CONTRACTNAME"))))
                           Assert.Contains("Reyes Electrical", CType(f.cboSubcontractors.Properties.DataSource, BindingSource).List.Cast(Of DataRowView).Select(Function(r) CStr(r("VENDORNAME"))))
                       End Sub)
        ' Save is refused before any tasks have been loaded.
        Assert.Equal({"Please load a valid tasks"}, AppFixture.MessagesOf(Sub() f.cmdSave.PerformClick()))
        Assert.Equal({"Please select a valid project."}, AppFixture.MessagesOf(Sub() f.cmdLoad.PerformClick()))
        ' Load checks the project first and the subcontractor second, giving one message at a
        ' time.
        Assert.Equal({"Please select a valid subcontractor."}, AppFixture.MessagesOf(
            Sub()
                f.cboProject.EditValue = Project
                f.cmdLoad.PerformClick()
            End Sub))
        Assert.Empty(AppFixture.MessagesOf(
            Sub()
                f.cboSubcontractors.EditValue = Reyes
                f.cmdLoad.PerformClick()
            End Sub))
        AppFixture.Run(Sub()
                           Dim grid = GridOf(f.TreeList1)
                           ' Unlike the procurement lookup, this form applies no date range, so
                           ' Clearing is listed too.
                           Assert.Equal({"Earthworks", "Clearing", "Grading", "Roofing", "Trusses", "Sheets"}, Names(grid))
                           Assert.Equal({"Earthworks", "Roofing"}, Names(grid, True))
                           Assert.Contains("30.00", CStr(Cell(RowOf(grid, "Trusses"), "TaskPercentage").FormattedValue))
                           ' The typed 45 is on the same 0 to 100 scale as the shown 30.00.
                           Assert.True(Edit(grid, "Trusses", "TaskPercentage", "45"))
                       End Sub)
        ' Picking another subcontractor after the load leaves the edits with the loaded one.
        Assert.Equal({"Successfully updated"}, AppFixture.MessagesOf(
            Sub()
                f.cboSubcontractors.EditValue = New Guid("B5000000-0000-0000-0000-000000000002")
                f.cmdSave.PerformClick()
            End Sub))
        ' The 45 typed into the grid comes back as 0.45, the same fraction form in which 0.3 was
        ' seeded for Trusses.
        Assert.Equal(0.45D, CDec(Scalar("SELECT PERCENTAGE FROM tblProjectsDetailsSubCon WHERE TASK_REFERENCE = 'E1300000-0000-0000-0000-000000000015' AND SUBCON_INDEXER = @p0", Reyes)))
        AppFixture.Run(Sub() f.Close())
    End Sub
End Class
