Imports System.Reflection
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports Infragistics.Win.UltraWinSchedule
Imports ProjectMonitoringFinal
Imports Xunit

''' <summary>
''' The Collection attribute puts these tests in xUnit's "app" collection, so they never run in
''' parallel with the other tests of that collection and share its collection fixture. Most bodies
''' run on the form's thread through AppFixture.Run, and message-box text is gathered through
''' AppFixture.MessagesOf.
''' </summary>
<Collection("app")>
Public Class BoqTests
    ''' <summary>
    ''' Fixed item ids that lines below are checked against. Picking "Concrete mixer" in the
    ''' equipment grid stores Mixer, and picking "Reyes Electrical" in the subcon grid stores Reyes,
    ''' as the NewItemRows test asserts. So these values must match the rows the lookups list.
    ''' </summary>
    Private Shared ReadOnly Cement As New Guid("B3000000-0000-0000-0000-000000000001")
    Private Shared ReadOnly Sand As New Guid("B3000000-0000-0000-0000-000000000002")
    Private Shared ReadOnly Rebar As New Guid("B3000000-0000-0000-0000-000000000003")
    Private Shared ReadOnly Mixer As New Guid("B3000000-0000-0000-0000-000000000004")
    Private Shared ReadOnly Reyes As New Guid("B5000000-0000-0000-0000-000000000001")
    Private Shared ReadOnly Santos As New Guid("B5000000-0000-0000-0000-000000000002")
    ''' <summary>
    ''' Non-public instance members such as OnClick, OnLinkClicked, OnCellContentClick and
    ''' ProcessDialogKey are invoked through reflection. They raise the same events a real click or
    ''' key press would, on controls that offer no public way to do so.
    ''' </summary>
    Private Shared ReadOnly Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    ' A contract of its own, its tasks saved as POW saves them (Task.Save in AllProperties): Foundation (WITHCHILD) over
    ' Footings and Slab, then Roofing. Footings: cement 4 x 250 (budget 900, actual 850, 3 used) and rebar 10 x 320
    ' (budget 3000), a backhoe and a mason; Roofing: Santos for 20000.
    Private Shared Function NewContract(name As String) As Dictionary(Of String, Guid)
        ' The returned map holds the contract name mapped to the new contract id, plus each task
        ' name mapped to its task id. Callers read both from it, so a task named like the contract
        ' would overwrite the contract entry.
        Dim p = Guid.NewGuid, ids As New Dictionary(Of String, Guid) From {{name, p}}
        ' Values bind in argument order to @p0, @p1 and so on. ACTIVE 1 and DELFLAG 0 are set so
        ' the contract can be picked and loaded like any live one.
        Execute("INSERT INTO tblProjectsMaster (INDEXER, BRANCH_INDEXER, CONTRACTNAME, ACTIVE, DELFLAG) VALUES (@p0, @p1, @p2, 1, 0)", p, CompanyId, name)
        ' Each tuple is (code, name, parent name), with "" marking a root. A parent must come
        ' before its children, because the child's ParentTaskID is read from ids(parent).
        For Each t In {("1", "Foundation", ""), ("1.1", "Footings", "Foundation"), ("1.2", "Slab", "Foundation"), ("2", "Roofing", "")}
            ' Every task gets the same start and a three-day duration, so EndDateTime is three
            ' days after StartDateTime.
            Dim task As New Task With {.Name = t.Item2, .StartDateTime = New Date(2027, 2, 1), .Duration = TimeSpan.FromDays(3)}
            ' The code is set on the Task as well as written to its own column, so it is also
            ' carried inside the serialized AllProperties that task.Save returns.
            task.SetCustomProperty("TaskCode", t.Item1)
            ' The Task's own Id becomes the row's INDEXER. This is what the detail lines'
            ' TASK_REFERENCE points at and what SelectTask later filters on.
            ids(t.Item2) = task.Id
            ' CObj gives both branches of If the type Object, so roots get DBNull in ParentTaskID.
            ' WITHCHILD is true only for Foundation, the one task with children.
            Execute("INSERT INTO tblProjectTasks (INDEXER, MASTER_ID, TaskCode, TaskName, TaskStartTime, TaskEndTime, TaskDuration, ParentTaskID, TaskPercentComplete, AllProperties, WITHCHILD) " &
                    "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, 0, @p8, @p9)", task.Id, p, t.Item1, t.Item2, task.StartDateTime, task.EndDateTime,
                    task.Duration.ToString, If(t.Item3 = "", DBNull.Value, CObj(ids(t.Item3))), task.Save, t.Item2 = "Foundation")
        Next
        ' Both material lines belong to Footings (@p3). Cement works out to contract 4 x 250 =
        ' 1000, budget 4 x 225 = 900 and actual 3 x 283.33 ≈ 850. Rebar is contract 10 x 320 =
        ' 3200 and budget 10 x 300 = 3000, with no actual. Cement's AQUANTITY of 3 is what the
        ' Delete test later finds "in use".
        Execute("INSERT INTO tblProjectsDetails (INDEXER, MASTER_ID, TYPE, ITEM_INDEXER, QUANTITY, UNITPRICE, AMOUNT, BQUANTITY, BUNITPRICE, BAMOUNT, AQUANTITY, AUNITPRICE, AAMOUNT, DELFLAG, " &
                "UNITMSR_INDEXER, SPLIT, BUNDLE, CONVERSION, PRICE_LINENUM, TASK_REFERENCE) VALUES " &
                "(NEWID(), @p0, 'Materials', @p1, 4, 250, 1000, 4, 225, 900, 3, 283.33, 850, 0, 'B2000000-0000-0000-0000-000000000002', 0, 0, 1, 'B4000000-0000-0000-0000-000000000001', @p3), " &
                "(NEWID(), @p0, 'Materials', @p2, 10, 320, 3200, 10, 300, 3000, 0, 0, 0, 0, 'B2000000-0000-0000-0000-000000000001', 0, 0, 1, 'B4000000-0000-0000-0000-000000000003', @p3)",
                p, Cement, Rebar, ids("Footings"))
        ' One equipment line on Footings: 2 days at 8000 = 16000 contract, and 2 at 7500 = 15000
        ' budget.
        Execute("INSERT INTO tblProjectsDetailsEquipments (INDEXER, MASTER_ID, TYPE, ITEM_INDEXER, UNITMEASURE, QUANTITY, UNITPRICE, AMOUNT, BQUANTITY, BUNITPRICE, BAMOUNT, AQUANTITY, AUNITPRICE, AAMOUNT, DELFLAG, TASK_REFERENCE) " &
                "VALUES (NEWID(), @p0, 'Equipments', 'B3000000-0000-0000-0000-000000000005', 'day', 2, 8000, 16000, 2, 7500, 15000, 0, 0, 0, 0, @p1)", p, ids("Footings"))
        ' One labour line on Footings: Mason, 5 days at 700 = 3500 contract, and 5 at 650 = 3250
        ' budget.
        Execute("INSERT INTO tblProjectsDetailsLabor (INDEXER, MASTER_ID, DESCRIPTION, UNITMEASURE, QUANTITY, UNITPRICE, AMOUNT, BQUANTITY, BUNITPRICE, BAMOUNT, AQUANTITY, AUNITPRICE, AAMOUNT, DELFLAG, TASK_REFERENCE) " &
                "VALUES (NEWID(), @p0, 'Mason', 'day', 5, 700, 3500, 5, 650, 3250, 0, 0, 0, 0, @p1)", p, ids("Footings"))
        ' The only subcontract line sits on Roofing, a root with no children: a lot of 20000,
        ' budgeted at 18000.
        Execute("INSERT INTO tblProjectsDetailsSubCon (INDEXER, MASTER_ID, SUBCON_INDEXER, UNITMEASURE, AMOUNT, BAMOUNT, AAMOUNT, DELFLAG, TASK_REFERENCE, PERCENTAGE) " &
                "VALUES (NEWID(), @p0, @p1, 'lot', 20000, 18000, 0, 0, @p2, 0)", p, Santos, ids("Roofing"))
        Return ids
    End Function

    ' Opens BOQ as the ribbon does and, given a contract, picks it and presses Load.
    Private Shared Function Boq(Optional contract As Object = Nothing) As frmJobDetails
        ' With no contract, the form is returned as opened, with nothing loaded and no task
        ' active.
        Dim f = Open(Of frmJobDetails)()
        If contract IsNot Nothing Then
            ' The contract id is set as the combo's EditValue before Load is pressed. Pump runs
            ' afterwards so the task grid is filled before the caller reads it.
            f.cboProject.EditValue = contract
            f.cmdLoad.PerformClick()
            Pump()
        End If
        Return f
    End Function

    Private Shared Function Gantt(f As frmJobDetails) As DataGridView
        ' The task list is taken from the gantt's control tree: its first child is a
        ' SplitContainer whose left panel holds the DataGridView of tasks. If that layout changes,
        ' these casts throw.
        Return CType(CType(f.UltraGanttView1.Controls(0), SplitContainer).Panel1.Controls(0), DataGridView)
    End Function

    Private Shared Function Cells(f As frmJobDetails, key As String) As String()
        ' One value per task row, in display order (parents before their children, as loaded). An
        ' empty cell comes back as Nothing.
        Return Gantt(f).Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(key).Value)).ToArray
    End Function

    Private Shared Sub SelectTask(f As frmJobDetails, name As String)
        Dim g = Gantt(f)
        ' Single throws unless exactly one task has that name. Making the name cell current is
        ' what makes the task active, and the section grids and the Add Item link follow that.
        g.CurrentCell = g.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("Name").Value) = name).Cells("Name")
    End Sub

    ' A field of the rows of a table or a list of row views.
    Private Shared Function Col(Of T)(rows As IEnumerable, field As String) As T()
        ' Accepts DataRows or DataRowViews, such as a table's Rows, a DataView or a BindingSource.
        ' Deleted rows are skipped because reading a field of a deleted row throws. A DBNull field
        ' fails the CType when T is a value type like Guid or Decimal.
        Return (From r In rows.Cast(Of Object)() Let d = If(TypeOf r Is DataRowView, CType(r, DataRowView).Row, CType(r, DataRow))
                Where d.RowState <> DataRowState.Deleted Select CType(d(field), T)).ToArray
    End Function

    ' A field of the lines a section grid shows.
    Private Shared Function Shown(Of T)(view As ColumnView, field As String) As T()
        ' The view's DataSource is a BindingSource, and enumerating it yields only the lines its
        ' current filter lets through. This is how the tests see what one task shows.
        Return Col(Of T)(CType(view.DataSource, BindingSource), field)
    End Function

    Private Shared Function Row(view As ColumnView, field As String, value As Object) As Integer
        ' Returns the position of the first shown line whose field equals value, or -1 if none
        ' does. That position is then used as a row handle, so it relies on handles following the
        ' BindingSource order.
        Return Array.FindIndex(Shown(Of Object)(view, field), Function(v) Object.Equals(v, value))
    End Function

    ' Types a value into a cell of a section grid, as the user does; the tab page holding the grid is shown first.
    Private Shared Sub Edit(grid As GridControl, handle As Integer, field As String, text As String)
        ' Showing the page first means the edit lands on a grid that is on screen.
        ShowTab(grid)
        ' Each section grid hosts one DataGridView. A column's Tag holds the GridColumn, which is
        ' how a field name is matched to a cell.
        Dim g = grid.Controls.OfType(Of DataGridView).Single
        g.CurrentCell = g.Rows(handle).Cells.Cast(Of DataGridViewCell).Single(Function(c) CType(c.OwningColumn.Tag, GridColumn).FieldName = field)
        ' BeginEdit must succeed, so editing a read-only or uneditable cell fails the test here
        ' rather than silently doing nothing.
        Assert.True(g.BeginEdit(True))
        ' The text is typed into the editing control, as a user would, and EndEdit commits it.
        ' Lookup columns therefore take display text, such as an item's description, rather than
        ' an id.
        g.EditingControl.Text = text
        Assert.True(g.EndEdit())
    End Sub

    Private Shared Sub ShowTab(grid As GridControl)
        ' The grid's parent is its TabPage, and the page's parent is the TabControl whose page is
        ' selected. Pump then lets the switch take effect.
        CType(grid.Parent.Parent, TabControl).SelectedTab = CType(grid.Parent, TabPage)
        Pump()
    End Sub

    ' Clicks the grid's new-item row ("Click here to add a new row"), or with a navigator button's text, that button.
    Private Shared Sub NewRow(grid As GridControl, Optional navigator As String = Nothing)
        ShowTab(grid)
        If navigator Is Nothing Then
            ' The new-item row shows as the grid's one visible Label. A Label has no PerformClick,
            ' so OnClick is raised through reflection.
            GetType(Control).GetMethod("OnClick", Flags).Invoke(grid.Controls.OfType(Of Label).Single(Function(l) l.Visible), {EventArgs.Empty})
        Else
            ' The navigator is the grid's FlowLayoutPanel of buttons, and the button is picked by
            ' its text, for example "+".
            grid.Controls.OfType(Of FlowLayoutPanel).Single.Controls.OfType(Of Button).Single(Function(b) b.Text = navigator).PerformClick()
        End If
    End Sub

    Private Shared Sub ClickLink(l As LinkLabel)
        ' LinkLabel offers no public click. Raising OnLinkClicked with its first link runs the
        ' same LinkClicked handler a mouse click would.
        GetType(LinkLabel).GetMethod("OnLinkClicked", Flags).Invoke(l, {New LinkLabelLinkClickedEventArgs(l.Links(0))})
    End Sub

    ' Add Item on the active task: picks each listed item by its description through the Description filter box.
    Private Shared Function AddItems(f As frmJobDetails, ParamArray descriptions() As String) As List(Of String)
        ' The lookup handler is registered before the link is clicked, so it is in place when the
        ' lookup opens. Each description is typed into the filter box and selected in turn, then
        ' the lookup is closed. Any message boxes raised along the way are returned.
        Dim messages = AppFixture.MessagesOf(Sub()
                                                 WhenShown(Of frmLookup)(Sub(l)
                                                                             For Each d In descriptions
                                                                                 l.txtDescription.Text = d
                                                                                 l.cmdSelect.PerformClick()
                                                                             Next
                                                                             l.cmdClose.PerformClick()
                                                                         End Sub)
                                                 ClickLink(f.lnkAddRawItem)
                                             End Sub)
        ' A failure inside the lookup handler is rethrown here, so it fails the test instead of
        ' being lost with the dialog.
        If dialogError IsNot Nothing Then Throw dialogError
        Return messages
    End Function

    <Fact>
    Public Sub Open_ListsTheContractsAndLookups_AndAnEmptyTaskCodeNameResourcesGrid()
        AppFixture.Run(Sub()
                           Dim f = Boq()
                           Assert.Contains("Two-Storey Residence", Col(Of String)(f.PROJECTS_ALL.sprLoadProjectsAll.Rows, "CONTRACTNAME"))
                           Assert.Contains("Santos Plumbing", Col(Of String)(f.SUBCONTRACTORS.tblVendors.Rows, "VENDORNAME"))
                           Assert.Contains("Mason", Col(Of String)(f.EMPLOYEE_POSITIONS.sprLoadEmployeePositions.Rows, "CurrentPosition_Empl"))
                           Assert.Contains("bag", Col(Of String)(f.UNITMEASURE.tblItemUnitMeasures.Rows, "UNITMEASURE"))
                           Dim equipment = Col(Of String)(f.ITEM_INQUIRY_EQUIPMENTS.Tables(0).Rows, "SALES_DESCRIPTION")
                           Assert.Contains("Concrete mixer", equipment)
                           Assert.DoesNotContain("Portland cement 40kg", equipment)
                           Dim g = Gantt(f)
                           Assert.Equal({"TaskCode", "Name", "Resources"}, g.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name))
                           Assert.Equal({"TaskCode", "Job Name", "Assign To"}, g.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
                           Assert.Equal(0, g.Rows.Count)
                           ' With no task active, Add Item opens no lookup.
                           ClickLink(f.lnkAddRawItem)
                           Assert.Empty(Application.OpenForms.OfType(Of frmLookup))
                           Assert.Equal({"Materials", "Equipment", "Labor", "Sub Con"}, f.XtraTabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub Load_ShowsTheSampleTaskTreeAsPowSavedIt_AndTheContractsLines()
        ' The form is kept outside the Run blocks because MessagesOf and Run are separate calls
        ' that must reach the same instance.
        Dim f As frmJobDetails = Nothing
        AppFixture.Run(Sub() f = Boq())
        ' Pressing Load with no contract picked only shows this message.
        Assert.Equal({"Please select a valid project"}, AppFixture.MessagesOf(Sub() f.cmdLoad.PerformClick()))
        AppFixture.Run(Sub() f.cboProject.EditValue = SampleProjectId)
        ' Load runs twice on the same form, and both times the same six tasks come back in the
        ' same order, so a repeated Load replaces the tree rather than adding to it.
        For i = 1 To 2
            Assert.Empty(AppFixture.MessagesOf(Sub() f.cmdLoad.PerformClick()))
            AppFixture.Run(Sub()
                               Pump()
                               Assert.Equal({"1", "1.1", "1.2", "2", "2.1", "2.2"}, Cells(f, "TaskCode"))
                               Assert.Equal({"Site Works", "Excavation", "Backfill", "Structure", "Footings", "Columns"}, Cells(f, "Name"))
                           End Sub)
        Next
        AppFixture.Run(Sub()
                           ' The calendar's Tasks holds only the two roots, and children sit under
                           ' their parent's own Tasks. The Id and the four-day Duration show that
                           ' a task's identity and length are restored from what POW saved.
                           Dim roots = f.UltraCalendarInfo1.Tasks
                           Assert.Equal({"Site Works", "Structure"}, roots.Select(Function(t) t.Name))
                           Assert.Equal({"Footings", "Columns"}, roots(1).Tasks.Select(Function(t) t.Name))
                           Assert.Equal(New Guid("C1000000-0000-0000-0000-000000000005"), roots(1).Tasks(0).Id)
                           Assert.Equal(TimeSpan.FromDays(4), roots(1).Tasks(0).Duration)
                           Assert.Equal({"Portland cement 40kg", "Rebar 12mm x 6m"}, Col(Of String)(f.PROJECT_MATERIALS.Tables(0).Rows, "SALES_DESCRIPTION"))
                           Assert.Equal({"Backhoe"}, Col(Of String)(f.PROJECT_EQUIPMENT.Tables(0).Rows, "SALES_DESCRIPTION"))
                           Assert.Equal({"Mason"}, Col(Of String)(f.PROJECT_LABOR.Tables(0).Rows, "DESCRIPTION"))
                           ' In the sample contract the only subcontract line names Reyes.
                           Assert.Equal({Reyes}, Col(Of Guid)(f.SUBCON_SECTION.Tables(0).Rows, "SUBCON_INDEXER"))
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub SelectingATask_ShowsOnlyItsLines_AddItemIsOffOnAParent()
        AppFixture.Run(Sub()
                           Dim f = Boq(SampleProjectId)
                           SelectTask(f, "Footings")
                           Assert.True(f.lnkAddRawItem.Enabled)
                           Assert.Equal({"Portland cement 40kg", "Rebar 12mm x 6m"}, Shown(Of String)(f.viewMaterials, "SALES_DESCRIPTION"))
                           Assert.Empty(Shown(Of Object)(f.viewEquipment, "INDEXER"))
                           Assert.Equal({"Mason"}, Shown(Of String)(f.viewLabor, "DESCRIPTION"))
                           Assert.Empty(Shown(Of Object)(f.viewSubCon, "INDEXER"))
                           SelectTask(f, "Excavation")
                           Assert.Empty(Shown(Of Object)(f.viewMaterials, "INDEXER"))
                           Assert.Equal({"Backhoe"}, Shown(Of String)(f.viewEquipment, "SALES_DESCRIPTION"))
                           Assert.Empty(Shown(Of Object)(f.viewLabor, "INDEXER"))
                           SelectTask(f, "Columns")
                           Assert.Equal({Reyes}, Shown(Of Guid)(f.viewSubCon, "SUBCON_INDEXER"))
                           ' The grid itself holds exactly one row here, matching the one filtered
                           ' line.
                           Assert.Equal(1, f.gridSubcon.Controls.OfType(Of DataGridView).Single.Rows.Count)
                           SelectTask(f, "Structure")
                           Assert.False(f.lnkAddRawItem.Enabled)
                           Assert.Empty(Shown(Of Object)(f.viewMaterials, "INDEXER"))
                           Assert.Empty(Shown(Of Object)(f.viewSubCon, "INDEXER"))
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub AddItem_TheLookupFiltersAndAddsAMaterialLineToTheTask_RefusesADuplicate_UpdatesTheTotals()
        ' A fresh contract per test keeps edits and saves out of the sample contract and out of
        ' other tests.
        Dim c = NewContract("T12 Add Item")
        Dim f As frmJobDetails = Nothing
        AppFixture.Run(Sub()
                           f = Boq(c("T12 Add Item"))
                           SelectTask(f, "Slab")
                       End Sub)
        Dim messages = AppFixture.MessagesOf(
            Sub()
                WhenShown(Of frmLookup)(
                    Sub(l)
                        Dim view = CType(l.GridView1.DataSource, DataView)
                        ' Superset allows the catalog to hold more items than these four. These
                        ' four must be listed before any filter is typed.
                        Assert.Superset(New HashSet(Of String) From {"CEM-001", "EQP-001", "RSB-012", "SND-001"}, New HashSet(Of String)(Col(Of String)(view, "ITEMNAME_NUMBER")))
                        ' Lowercase "snd" still matches "SND-001", so the item-number filter
                        ' ignores case.
                        l.txtItemNo.Text = "snd"
                        Assert.Equal({"Washed sand"}, Col(Of String)(view, "PURCHASE_DESCRIPTION"))
                        l.cmdSelect.PerformClick()
                        ' Once picked, sand drops out of the lookup's list, so the filtered view
                        ' is empty.
                        Assert.Equal(0, view.Count)
                        l.txtItemNo.Text = ""
                        l.txtDescription.Text = "CEMENT"
                        Assert.Equal({"CEM-001"}, Col(Of String)(view, "ITEMNAME_NUMBER"))
                        ' Cement is already a line of this contract under Footings. Adding it to
                        ' Slab is therefore refused with the duplicate message, so the check spans
                        ' the contract's material lines, not only the active task's.
                        l.cmdSelect.PerformClick()
                        l.cmdClose.PerformClick()
                    End Sub)
                ClickLink(f.lnkAddRawItem)
            End Sub)
        If dialogError IsNot Nothing Then Throw dialogError
        Assert.Equal({"Cannot add this item, it is already in the list. Please try again"}, messages)
        AppFixture.Run(Sub()
                           ' Only sand lands on Slab, since the refused cement adds nothing.
                           Assert.Equal({Sand}, Shown(Of Guid)(f.viewMaterials, "ITEM_INDEXER"))
                           Dim r = f.viewMaterials.GetDataRow(0)
                           ' A picked item starts as 1 at the price of its price line, so 1 x 900
                           ' = 900. The unit and price line come from the item. TYPE is
                           ' "Materials", and TASK_REFERENCE is the active task.
                           Assert.Equal({CObj(c("Slab")), "Washed sand", New Guid("B2000000-0000-0000-0000-000000000003"), New Guid("B4000000-0000-0000-0000-000000000002"), 1D, 900D, 900D, "Materials"},
                                        {r("TASK_REFERENCE"), r("SALES_DESCRIPTION"), r("UNITMSR_INDEXER"), r("PRICE_LINENUM"), r("QUANTITY"), r("UNITPRICE"), r("AMOUNT"), r("TYPE")})
                           ' Contract 1000 + 3200 + 900 against actual 850; budget 900 + 3000 + 0.
                           Assert.Equal("83.33 %", f.colVARIANCEP11.SummaryItem.DisplayFormat)
                           ' The contract footer is (5100 − 850) / 5100 = 83.33 %, and the budget
                           ' footer is (3900 − 850) / 3900 = 78.21 %.
                           Assert.Equal("78.21 %", f.colVARIANCEP.SummaryItem.DisplayFormat)
                           Assert.Equal("100 %", f.colVARIANCEP12.SummaryItem.DisplayFormat)
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub RemoveItem_UnitPricePopup_AndEditedQuantitiesAndPricesRecomputeAmountsAndFooters()
        Dim c = NewContract("T12 Edit")
        AppFixture.Run(Sub()
                           Dim f = Boq(c("T12 Edit"))
                           SelectTask(f, "Footings")
                           Dim rb = Row(f.viewMaterials, "ITEM_INDEXER", Rebar)
                           ' The "..." popup lists the rebar's price lines (pc at 320, lot of 10 at 3100); clicking the lot line takes it.
                           Dim g = f.gridMaterials.Controls.OfType(Of DataGridView).Single
                           ' The "..." column is found by its Tag being colDetails. Raising
                           ' OnCellContentClick on the rebar row opens the popup, as clicking the
                           ' button would.
                           Dim details = g.Columns.Cast(Of DataGridViewColumn).Single(Function(x) x.Tag Is f.colDetails).Index
                           GetType(DataGridView).GetMethod("OnCellContentClick", Flags).Invoke(g, {New DataGridViewCellEventArgs(details, rb)})
                           Assert.True(f.PopupContainerControl1.Visible)
                           Assert.Equal({320D, 3100D}, Col(Of Decimal)(f.UNITMEASURE_FOR_SUPPLIER.Tables(0).Rows, "UNITCOST"))
                           ' Focusing the second price line and clicking the lookup grid takes
                           ' that line and closes the popup.
                           f.gridviewlookup.FocusedRowHandle = 1
                           GetType(Control).GetMethod("OnClick", Flags).Invoke(f.gridlookup, {EventArgs.Empty})
                           Assert.False(f.PopupContainerControl1.Visible)
                           Dim r = f.viewMaterials.GetDataRow(rb)
                           Assert.Equal(New Guid("B2000000-0000-0000-0000-000000000005"), r("UNITMSR_INDEXER"))
                           Assert.Equal(New Guid("B4000000-0000-0000-0000-000000000004"), r("PRICE_LINENUM"))
                           ' The lot line brings its unit, price line and a conversion of 10. The
                           ' amount is quantity 10 x 3100 = 31000.
                           Assert.Equal({CObj(3100D), 10D, 31000D}, {r("UNITPRICE"), r("CONVERSION"), r("AMOUNT")})
                           ' Contract is now 1000 + 31000 = 32000 against actual 850: (32000 −
                           ' 850) / 32000 = 97.34 %.
                           Assert.Equal("97.34 %", f.colVARIANCEP11.SummaryItem.DisplayFormat)
                           Edit(f.gridMaterials, rb, "QUANTITY", "2")
                           ' Quantity 2 at 3100 = 6200. The footer becomes (1000 + 6200 − 850) /
                           ' 7200 = 88.19 %.
                           Assert.Equal(6200D, CDec(r("AMOUNT")))
                           Assert.Equal("88.19 %", f.colVARIANCEP11.SummaryItem.DisplayFormat)
                           ' Cement's budget becomes 4 x 250 = 1000, so the budget footer is (1000
                           ' + 3000 − 850) / 4000 = 78.75 %.
                           Edit(f.gridMaterials, Row(f.viewMaterials, "ITEM_INDEXER", Cement), "BUNITPRICE", "250")
                           Assert.Equal(1000D, CDec(f.viewMaterials.GetDataRow(Row(f.viewMaterials, "ITEM_INDEXER", Cement))("BAMOUNT")))
                           Assert.Equal("78.75 %", f.colVARIANCEP.SummaryItem.DisplayFormat)
                           ' Equipment contract 2 x 9000 = 18000. Budget quantity 3 at the seeded
                           ' 7500 gives 22500.
                           Edit(f.gridEquipment, 0, "UNITPRICE", "9000")
                           Assert.Equal(18000D, CDec(f.viewEquipment.GetDataRow(0)("AMOUNT")))
                           Edit(f.gridEquipment, 0, "BQUANTITY", "3")
                           Assert.Equal(22500D, CDec(f.viewEquipment.GetDataRow(0)("BAMOUNT")))
                           ' Labour 6 days at 700 = 4200.
                           Edit(f.gridLabor, 0, "QUANTITY", "6")
                           Assert.Equal(4200D, CDec(f.viewLabor.GetDataRow(0)("AMOUNT")))
                           ' Remove Item works on the focused line, so cement is focused first and
                           ' only rebar is left.
                           f.viewMaterials.FocusedRowHandle = Row(f.viewMaterials, "ITEM_INDEXER", Cement)
                           ClickLink(f.lnkRemoveRawItem)
                           Assert.Equal({Rebar}, Shown(Of Guid)(f.viewMaterials, "ITEM_INDEXER"))
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub NewItemRows_AddEquipmentLabourAndSubconLinesToTheActiveTask_TheNavigatorAMaterialLine()
        Dim c = NewContract("T12 New Rows")
        AppFixture.Run(Sub()
                           ' Before any task is there a new line takes none.
                           Dim f = Boq()
                           ' With no contract loaded there is no active task, so the new subcon
                           ' line's TASK_REFERENCE stays DBNull.
                           NewRow(f.gridSubcon)
                           Assert.True(IsDBNull(f.viewSubCon.GetDataRow(f.viewSubCon.FocusedRowHandle)("TASK_REFERENCE")))
                           f.Close()
                           f = Boq(c("T12 New Rows"))
                           SelectTask(f, "Slab")
                           ' The navigator's "+" adds a material line to the active task, starting
                           ' at quantity 1 with zero amounts.
                           NewRow(f.gridMaterials, "+")
                           Dim mat = f.viewMaterials.GetDataRow(f.viewMaterials.FocusedRowHandle)
                           Assert.Equal({CObj(c("Slab")), "Materials", 1D, 0D, 0D}, {mat("TASK_REFERENCE"), mat("TYPE"), mat("QUANTITY"), mat("AMOUNT"), mat("AAMOUNT")})
                           ' UpdateCurrentRow commits the pending new line, after which it counts
                           ' among the shown lines.
                           f.viewMaterials.UpdateCurrentRow()
                           Assert.Equal(1, Shown(Of Object)(f.viewMaterials, "INDEXER").Length)
                           NewRow(f.gridEquipment)
                           ' The item is typed by its description and stored as Mixer's id.
                           Edit(f.gridEquipment, 0, "ITEM_INDEXER", "Concrete mixer")
                           Edit(f.gridEquipment, 0, "UNITMEASURE", "day")
                           Edit(f.gridEquipment, 0, "QUANTITY", "2")
                           Edit(f.gridEquipment, 0, "UNITPRICE", "1500")
                           f.viewEquipment.UpdateCurrentRow()
                           NewRow(f.gridLabor)
                           Edit(f.gridLabor, 0, "DESCRIPTION", "Foreman")
                           Edit(f.gridLabor, 0, "UNITPRICE", "900")
                           f.viewLabor.UpdateCurrentRow()
                           NewRow(f.gridSubcon)
                           Edit(f.gridSubcon, 0, "SUBCON_INDEXER", "Reyes Electrical")
                           Edit(f.gridSubcon, 0, "AMOUNT", "12000")
                           f.viewSubCon.UpdateCurrentRow()
                           Dim eq = f.viewEquipment.GetDataRow(0), lab = f.viewLabor.GetDataRow(0), sub1 = f.viewSubCon.GetDataRow(0)
                           ' Amount is 2 x 1500 = 3000. Budget quantity starts at 1 with no budget
                           ' price, so BAMOUNT stays 0.
                           Assert.Equal({CObj(Mixer), "Equipments", 2D, 3000D, 1D, 0D, 0D}, {eq("ITEM_INDEXER"), eq("TYPE"), eq("QUANTITY"), eq("AMOUNT"), eq("BQUANTITY"), eq("BAMOUNT"), eq("AAMOUNT")})
                           ' Labour quantity defaults to 1, so 1 x 900 = 900.
                           Assert.Equal({CObj("Foreman"), 1D, 900D, 900D}, {lab("DESCRIPTION"), lab("QUANTITY"), lab("UNITPRICE"), lab("AMOUNT")})
                           Assert.Equal({CObj(Reyes), 12000D, 0D}, {sub1("SUBCON_INDEXER"), sub1("AMOUNT"), sub1("BAMOUNT")})
                           For Each r In {eq, lab, sub1}
                               Assert.Equal(c("Slab"), r("TASK_REFERENCE"))
                               ' All three new lines take the active task Slab and stay Added, so
                               ' nothing is written until Save.
                               Assert.Equal(DataRowState.Added, r.RowState)
                           Next
                           ' Switching to Footings shows only its seeded backhoe, so the new
                           ' equipment line stays with Slab.
                           SelectTask(f, "Footings")
                           Assert.Equal({"Backhoe"}, Shown(Of String)(f.viewEquipment, "SALES_DESCRIPTION"))
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub NewEquipmentLine_TabFromTheTypedQuantityMovesOn_TheLineIsSaved()
        Dim c = NewContract("T18 Tab")
        Dim f As frmJobDetails = Nothing
        AppFixture.Run(Sub()
                           f = Boq(c("T18 Tab"))
                           SelectTask(f, "Footings")
                           NewRow(f.gridEquipment)
                           Dim h = f.viewEquipment.FocusedRowHandle
                           Edit(f.gridEquipment, h, "ITEM_INDEXER", "Concrete mixer")
                           Dim g = f.gridEquipment.Controls.OfType(Of DataGridView).Single
                           g.CurrentCell = g.Rows(h).Cells.Cast(Of DataGridViewCell).Single(Function(x) CType(x.OwningColumn.Tag, GridColumn).FieldName = "QUANTITY")
                           Assert.True(g.BeginEdit(True))
                           g.EditingControl.Text = "2"
                           ' ProcessDialogKey is the path a real Tab key takes while a cell is in
                           ' edit mode, so it is invoked directly here.
                           g.GetType.GetMethod("ProcessDialogKey", Flags).Invoke(g, {Keys.Tab})
                           Pump()
                           Assert.Equal("UNITPRICE", CType(g.CurrentCell.OwningColumn.Tag, GridColumn).FieldName)
                           Assert.Equal(h, g.CurrentCell.RowIndex)
                       End Sub)
        Assert.Equal({"Successfully saved"}, AppFixture.MessagesOf(Sub() f.cmdSave.PerformClick()))
        ' The database, not the form, is checked: the saved mixer line of this contract has
        ' quantity 2.
        Assert.Equal(2D, CDec(Scalar("SELECT QUANTITY FROM tblProjectsDetailsEquipments WHERE MASTER_ID = @p0 AND ITEM_INDEXER = @p1", c("T18 Tab"), Mixer)))
        AppFixture.Run(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub Save_StoresAddedChangedAndRemovedLines_ALoadShowsThem()
        Dim c = NewContract("T12 Save")
        Dim f As frmJobDetails = Nothing
        AppFixture.Run(Sub()
                           f = Boq(c("T12 Save"))
                           SelectTask(f, "Slab")
                       End Sub)
        ' The empty list means sand, which is not yet on the contract, is added with no refusal.
        Assert.Empty(AddItems(f, "sand"))
        AppFixture.Run(Sub()
                           NewRow(f.gridEquipment)
                           Edit(f.gridEquipment, 0, "ITEM_INDEXER", "Concrete mixer")
                           Edit(f.gridEquipment, 0, "UNITPRICE", "1500")
                           NewRow(f.gridLabor)
                           Edit(f.gridLabor, 0, "DESCRIPTION", "Foreman")
                           NewRow(f.gridSubcon)
                           Edit(f.gridSubcon, 0, "SUBCON_INDEXER", "Reyes Electrical")
                           Edit(f.gridSubcon, 0, "AMOUNT", "12000")
                           f.viewSubCon.UpdateCurrentRow()
                           SelectTask(f, "Footings")
                           ' Rebar quantity 12 at 320 comes back after the reload as 3840.
                           Edit(f.gridMaterials, Row(f.viewMaterials, "ITEM_INDEXER", Rebar), "QUANTITY", "12")
                           f.viewMaterials.FocusedRowHandle = Row(f.viewMaterials, "ITEM_INDEXER", Cement)
                           ClickLink(f.lnkRemoveRawItem)
                       End Sub)
        Assert.Equal({"Successfully saved"}, AppFixture.MessagesOf(Sub() f.cmdSave.PerformClick()))
        ' The removed cement line is kept in the table with DELFLAG set rather than deleted
        ' outright.
        Assert.True(CBool(Scalar("SELECT DELFLAG FROM tblProjectsDetails WHERE MASTER_ID = @p0 AND ITEM_INDEXER = @p1", c("T12 Save"), Cement)))
        AppFixture.Run(Sub()
                           f.Close()
                           f = Boq(c("T12 Save"))
                           SelectTask(f, "Slab")
                           Assert.Equal({Sand}, Shown(Of Guid)(f.viewMaterials, "ITEM_INDEXER"))
                           Assert.Equal({"Concrete mixer"}, Shown(Of String)(f.viewEquipment, "SALES_DESCRIPTION"))
                           ' The mixer line was given no quantity, so it saves at the default 1 x
                           ' 1500 = 1500.
                           Assert.Equal({1500D}, Shown(Of Decimal)(f.viewEquipment, "AMOUNT"))
                           Assert.Equal({"Foreman"}, Shown(Of String)(f.viewLabor, "DESCRIPTION"))
                           Assert.Equal({Reyes}, Shown(Of Guid)(f.viewSubCon, "SUBCON_INDEXER"))
                           Assert.Equal({12000D}, Shown(Of Decimal)(f.viewSubCon, "AMOUNT"))
                           SelectTask(f, "Footings")
                           Assert.Equal({Rebar}, Shown(Of Guid)(f.viewMaterials, "ITEM_INDEXER"))
                           Assert.Equal({3840D}, Shown(Of Decimal)(f.viewMaterials, "AMOUNT"))
                           Assert.Equal({"Backhoe"}, Shown(Of String)(f.viewEquipment, "SALES_DESCRIPTION"))
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub Delete_AsksThenFlagsEveryLine_ALineInUseStopsIt_CloseClosesTheForm()
        Dim c = NewContract("T12 Delete")
        Dim p = c("T12 Delete")
        Dim f As frmJobDetails = Nothing
        AppFixture.Run(Sub() f = Boq(p))
        ' The queued No answers the first confirmation, so only the question is shown and nothing
        ' changes.
        AppFixture.Answers.Enqueue(DialogResult.No)
        Assert.Equal({"Are you sure you want to delete all the details?"}, AppFixture.MessagesOf(Sub() f.cmdDelete.PerformClick()))
        ' With no answer queued, the second press goes past the question and stops at cement's
        ' AQUANTITY of 3.
        Assert.Equal({"Are you sure you want to delete all the details?", "Cannot delete this, already in used."}, AppFixture.MessagesOf(Sub() f.cmdDelete.PerformClick()))
        ' The lambda runs the four counts anew on each call, giving the flagged lines in each of
        ' the materials, equipment, labour and subcon tables for this contract.
        Dim flagged = Function() {"tblProjectsDetails", "tblProjectsDetailsEquipments", "tblProjectsDetailsLabor", "tblProjectsDetailsSubCon"}.
            Select(Function(t) CInt(Scalar("SELECT COUNT(*) FROM " & t & " WHERE MASTER_ID = @p0 AND DELFLAG = 1", p))).ToArray
        Assert.Equal({0, 0, 0, 0}, flagged())
        ' An equipment line in use, met after the materials: the materials stay, and a Save flags none of them.
        Execute("UPDATE tblProjectsDetails SET AQUANTITY = 0 WHERE MASTER_ID = @p0", p)
        ' Materials are cleared and only the equipment line is put in use.
        Execute("UPDATE tblProjectsDetailsEquipments SET AQUANTITY = 1 WHERE MASTER_ID = @p0", p)
        ' Reloading lets the form see the values just written to the database.
        AppFixture.Run(Sub() f.cmdLoad.PerformClick())
        Assert.Equal({"Are you sure you want to delete all the details?", "Cannot delete this, already in used."}, AppFixture.MessagesOf(Sub() f.cmdDelete.PerformClick()))
        ' After a refused delete, Save flags nothing, so the materials checked before the
        ' equipment line were not left marked.
        Assert.Equal({"Successfully saved"}, AppFixture.MessagesOf(Sub() f.cmdSave.PerformClick()))
        Assert.Equal({0, 0, 0, 0}, flagged())
        ' A labour line added and not saved goes with the rest.
        Execute("UPDATE tblProjectsDetailsEquipments SET AQUANTITY = 0 WHERE MASTER_ID = @p0", p)
        AppFixture.Run(Sub()
                           f.cmdLoad.PerformClick()
                           Pump()
                           SelectTask(f, "Slab")
                           NewRow(f.gridLabor)
                           Edit(f.gridLabor, 0, "DESCRIPTION", "Foreman")
                           f.viewLabor.UpdateCurrentRow()
                       End Sub)
        ' With no line in use, Delete asks once and then reports success.
        Assert.Equal({"Are you sure you want to delete all the details?", "Successfully deleted"}, AppFixture.MessagesOf(Sub() f.cmdDelete.PerformClick()))
        ' Cement and rebar, the backhoe, the mason and the Santos line are flagged. The unsaved
        ' Foreman line adds no flagged row to the labour count.
        Assert.Equal({2, 1, 1, 1}, flagged())
        AppFixture.Run(Sub()
                           Pump()
                           ' Only detail lines go; the four tasks are still listed.
                           Assert.Equal({"Foundation", "Footings", "Slab", "Roofing"}, Cells(f, "Name"))
                           Assert.Equal({0, 0, 0, 0}, {f.PROJECT_MATERIALS, f.PROJECT_EQUIPMENT, f.PROJECT_LABOR, f.SUBCON_SECTION}.Select(Function(d) d.Tables(0).Rows.Count))
                           ' Close disposes the form.
                           f.cmdClose.PerformClick()
                           Assert.True(f.IsDisposed)
                       End Sub)
    End Sub
End Class
