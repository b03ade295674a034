Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ProjectMonitoringFinal
Imports Xunit

<Collection("app")>
Public Class ListsAndProjectTests
    ''' <summary>
    ''' A customer key used for the client field. In the list test, the customer filter "Blue"
    ''' leaves out the project given this customer.
    ''' </summary>
    Private Shared ReadOnly Acme As New Guid("B8000000-0000-0000-0000-000000000001")
    ''' <summary>
    ''' Covers public and non-public instance members, so designer controls are found whatever their
    ''' access.
    ''' </summary>
    Private Shared ReadOnly Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>
    ''' VB WithEvents controls compile to properties, so the lookup uses GetProperty. A wrong name
    ''' makes GetProperty return Nothing, and the call throws.
    ''' </summary>
    Private Shared Function Member(Of T)(o As Object, name As String) As T
        Return CType(o.GetType.GetProperty(name, Flags).GetValue(o), T)
    End Function

    Private Shared Function Key(f As frmProject) As String
        ' frmProject keeps the key of the loaded project as a string in sIndexer. An empty string
        ' means no project is loaded. Tests compare it to Guid.ToString, ignoring case.
        Return CStr(GetType(frmProject).GetField("sIndexer", Flags).GetValue(f))
    End Function

    Private Shared Function Rows(view As ColumnView) As List(Of DataRow)
        ' Expects the grid's DataSource to be a DataView. It returns the underlying DataRows in
        ' the view's order; rows deleted through the view are no longer in it.
        Return CType(view.DataSource, DataView).Cast(Of DataRowView).Select(Function(r) r.Row).ToList
    End Function

    Private Shared Function Handle(view As ColumnView, col As String, value As Object) As Integer
        ' Returns the index of the first row whose column equals the value, or -1 if none does.
        ' Tests pass this index as the grid row handle.
        Return Rows(view).FindIndex(Function(r) Object.Equals(r(col), value))
    End Function

    Private Shared Function IsBlank(v As Object) As Boolean
        ' Editors and DataRows report "no value" as either Nothing or DBNull, so both count as
        ' blank.
        Return v Is Nothing OrElse IsDBNull(v)
    End Function

    Private Shared Function Save(f As Object) As List(Of String)
        ' Clicks the form's cmdSave and returns every message box it showed. Because Run called on
        ' the UI thread runs directly, this works inside a test's Run block.
        Return AppFixture.MessagesOf(Sub() Member(Of SimpleButton)(f, "cmdSave").PerformClick())
    End Function

    ' A project of the branch with every field set: type Commercial, client Blue Bay, supervisor Garcia.
    Private Shared Function AddProject(name As String, location As String, Optional start As Object = Nothing, Optional active As Boolean = True,
                                       Optional delflag As Boolean = False, Optional branch As Object = Nothing) As Guid
        ' Inserts straight into the table, with fixed type, code, customer, transaction and bid
        ' dates, sizes, amounts, a duration of 45 and the Sun, Tue, Thu and Sat flags set. These
        ' are the values the editor test expects back. branch defaults to the logged-in company,
        ' and a missing start becomes NULL.
        Dim k = Guid.NewGuid
        Execute("INSERT INTO tblProjectsMaster (INDEXER, BRANCH_INDEXER, PROJECTTYPE_INDEXER, PROJECT_CODE, CUSTOMER_INDEXER, TRANSDATE, CONTRACTNAME, LOCATION, REMARKS, ACTIVE, FINISHED, " &
                "EMPLOYER_INDEXER, BIDDATE, LENGTH, WIDTH, PROJECTED_PROFIT, CONTRACTPRICE, LEVELS, STARTDATE, DURATION, SUN, MON, TUE, WED, THU, FRI, SAT, DELFLAG) VALUES (@p0, @p1, " &
                "'B9000000-0000-0000-0000-000000000002', 'P-T10', 'B8000000-0000-0000-0000-000000000002', '2026-11-20T00:00:00', @p2, @p3, 'T10 remarks', @p4, 0, " &
                "'B6000000-0000-0000-0000-000000000002', '2026-11-10T00:00:00', '30', '15', 250000, 1750000, '3', @p5, 45, 1, 0, 1, 0, 1, 0, 1, @p6)",
                k, If(branch, CompanyId), name, location, active, If(start, DBNull.Value), delflag)
        Return k
    End Function

    Private Shared Function Editor(Optional project As Object = Nothing) As frmProject
        Dim f = Open(Of frmProject)()
        ' The key is passed as a string, the same form frmProject keeps in sIndexer.
        If project IsNot Nothing Then f.LoadProject(project.ToString)
        Return f
    End Function

    Private Shared Sub AddEvent(view As GridView, description As String, day As Date)
        ' AddNewRow focuses the new row, so GetDataRow on the focused handle returns it.
        ' UpdateCurrentRow commits it to the table as an Added row.
        view.AddNewRow()
        Dim r = view.GetDataRow(view.FocusedRowHandle)
        r("DESCRIPTION") = description
        r("EVENT_DATE") = day
        view.UpdateCurrentRow()
    End Sub

    <Theory>
    <InlineData(GetType(frmProjectArea), "tblProjectAreas", "AREAS")>
    <InlineData(GetType(frmProjectBuildingUnits), "tblProjectBuildingUnits", "BUILDING_UNITS")>
    <InlineData(GetType(frmProjectFloors), "tblProjectFloors", "FLOORS")>
    <InlineData(GetType(frmProjectRooms), "tblProjectRooms", "ROOM")>
    <InlineData(GetType(frmProjectSpecifications), "tblProjectSpecs", "SPECIFICATION")>
    <InlineData(GetType(frmProjectTeams), "tblProjectTeams", "TEAM")>
    Public Sub MasterList_LoadsTheBranchRows_AddEditDeleteAreSavedAndShownAtTheNextOpen(form As Type, table As String, col As String)
        ' The six forms differ only in their table and their single name column, so one insert
        ' serves all of them.
        Dim insert = "INSERT INTO " & table & " (INDEXER, " & col & ", BRANCH_INDEXER, ACTIVE) VALUES (@p0, @p1, @p2, 1)"
        Execute(insert, Guid.NewGuid, "T10 edit", CompanyId)
        Execute(insert, Guid.NewGuid, "T10 delete", CompanyId)
        ' This row belongs to a random branch, so it must not be listed for the logged-in company.
        Execute(insert, Guid.NewGuid, "T10 other branch", Guid.NewGuid)
        Dim open = Function()
                       LoginAsAdmin()
                       ' CreateInstance returns Object, which is converted to Form on assignment.
                       Dim f As Form = Activator.CreateInstance(form)
                       f.Show()
                       Pump()
                       Return f
                   End Function
        Dim names = Function(v As GridView) Rows(v).Select(Function(r) CStr(r(col))).ToList
        AppFixture.Run(Sub()
                           Dim f = open()
                           Dim view = Member(Of GridView)(f, "GridView1")
                           Assert.Contains("T10 edit", names(view))
                           Assert.DoesNotContain("T10 other branch", names(view))
                           view.AddNewRow()
                           Dim added = view.GetDataRow(view.FocusedRowHandle)
                           ' A new grid row must already hold a fresh key, the current branch, an
                           ' empty name and Active set, before the user types anything.
                           Assert.NotEqual(Guid.Empty, CType(added("INDEXER"), Guid))
                           Assert.Equal(CompanyId, added("BRANCH_INDEXER"))
                           Assert.Equal("", added(col))
                           Assert.True(CBool(added("ACTIVE")))
                           added(col) = "T10 new"
                           view.UpdateCurrentRow()
                           ' The changes are made on the DataRows, so the save sees one Added row,
                           ' one Modified row and one Deleted row.
                           Dim edited = view.GetDataRow(Handle(view, col, "T10 edit"))
                           edited(col) = "T10 edited"
                           edited("ACTIVE") = False
                           view.DeleteRow(Handle(view, col, "T10 delete"))
                           ' Exactly one message box, "Successfully saved", may appear; any error
                           ' box makes this fail.
                           Assert.Equal({"Successfully saved"}, Save(f))
                           f.Close()
                           ' A new instance reloads from the database, so the checks below prove
                           ' the changes were written rather than held in memory.
                           f = open()
                           view = Member(Of GridView)(f, "GridView1")
                           Assert.Contains("T10 new", names(view))
                           Assert.Contains("T10 edited", names(view))
                           ' Contains compares whole strings, so the old name "T10 edit" must be
                           ' gone after the rename to "T10 edited".
                           Assert.DoesNotContain("T10 edit", names(view))
                           Assert.DoesNotContain("T10 delete", names(view))
                           ' Inactive rows are still listed, with Active shown unchecked.
                           Assert.False(CBool(view.GetDataRow(Handle(view, col, "T10 edited"))("ACTIVE")))
                           Assert.Equal(CompanyId, Scalar("SELECT BRANCH_INDEXER FROM " & table & " WHERE " & col & " = 'T10 new'"))
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub ProjectList_ShowsActiveProjectsWithBudgetActualVariance_FiltersAndOpensTheEditor()
        ' Only Bridge and Annex qualify. The other three are left out by ACTIVE, by DELFLAG and by
        ' branch, in that order.
        Dim bridge = AddProject("T10 Bridge", "Makati T10")
        Dim annex = AddProject("T10 Annex", "Quezon T10")
        Execute("UPDATE tblProjectsMaster SET CUSTOMER_INDEXER = @p0 WHERE INDEXER = @p1", Acme, annex)
        AddProject("T10 Inactive", "Makati T10", active:=False)
        AddProject("T10 Deleted", "Makati T10", delflag:=True)
        AddProject("T10 Other Branch", "Makati T10", branch:=Guid.NewGuid)
        ' Bridge gets materials 1000 budget / 400 actual, equipment 500/600 and labor 300/0, with
        ' no "others" rows.
        Execute("INSERT INTO tblProjectsDetails (INDEXER, MASTER_ID, TYPE, BAMOUNT, AAMOUNT, DELFLAG) VALUES (@p0, @p1, 'Materials', 1000, 400, 0)", Guid.NewGuid, bridge)
        Execute("INSERT INTO tblProjectsDetailsEquipments (INDEXER, MASTER_ID, TYPE, BAMOUNT, AAMOUNT, DELFLAG) VALUES (@p0, @p1, 'Equipments', 500, 600, 0)", Guid.NewGuid, bridge)
        Execute("INSERT INTO tblProjectsDetailsLabor (INDEXER, MASTER_ID, BAMOUNT, AAMOUNT, DELFLAG) VALUES (@p0, @p1, 300, 0, 0)", Guid.NewGuid, bridge)
        AppFixture.Run(Sub()
                           Dim f = Open(Of frmProjectList)()
                           Dim view = f.AdvBandedGridView1
                           Dim names = Function() Rows(view).Select(Function(r) CStr(r("CONTRACTNAME"))).ToList
                           Assert.Contains("T10 Bridge", names())
                           Assert.Contains("T10 Annex", names())
                           Assert.Empty(names().Intersect({"T10 Inactive", "T10 Deleted", "T10 Other Branch"}))
                           Dim row = view.GetDataRow(Handle(view, "CONTRACTNAME", "T10 Bridge"))
                           Assert.Equal("Blue Bay Holdings", row("COMPANYNAME"))
                           ' Variance is budget minus actual: 1000−400=600, 500−600=−100 and
                           ' 300−0=300. The "others" category, with no rows, comes out as 0 in all
                           ' three columns.
                           Assert.Equal({1000D, 400D, 600D, 500D, 600D, -100D, 300D, 0D, 300D, 0D, 0D, 0D},
                                        {"MBAMOUNT", "MAAMOUNT", "MATVARIANCE", "EBAMOUNT", "EAAMOUNT", "EQVARIANCE", "LBAMOUNT", "LAAMOUNT", "LVARIANCE", "OBAMOUNT", "OAAMOUNT", "OVARIANCE"}.Select(Function(c) CDec(row(c))))
                           Assert.Equal({"Budget", "Actual", "Variance"}, f.GridBand2.Columns.Cast(Of DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn).Select(Function(c) c.Caption))
                           ' The match ignores case: "t10 b" keeps T10 Bridge only.
                           f.txtContractName.Text = "t10 b"
                           Assert.Equal({"T10 Bridge"}, names())
                           ' Each box's change filters by that box alone. After "Quezon", Annex
                           ' shows although its name does not match "t10 b". After "Blue", Bridge,
                           ' which is in Makati, comes back.
                           f.txtLocation.Text = "Quezon"
                           Assert.Contains("T10 Annex", names())
                           Assert.DoesNotContain("T10 Bridge", names())
                           f.txtCustomer.Text = "Blue"
                           Assert.Contains("T10 Bridge", names())
                           Assert.DoesNotContain("T10 Annex", names())
                           f.txtCustomer.Text = ""

                           ' A snapshot of the open editors, so that Except finds the one each
                           ' button opens. Each opened editor is closed before the next step.
                           Dim before = Application.OpenForms.OfType(Of frmProject).ToList
                           f.cmdNew.PerformClick()
                           Pump()
                           Dim created = Application.OpenForms.OfType(Of frmProject).Except(before).Single
                           Assert.Equal("", created.txtContractName.Text)
                           ' New opens an editor with no loaded project.
                           Assert.Equal("", Key(created))
                           created.Close()

                           view.FocusedRowHandle = Handle(view, "CONTRACTNAME", "T10 Bridge")
                           ' Edit opens an editor loaded with the focused row's project.
                           f.cmdEditProject.PerformClick()
                           Pump()
                           created = Application.OpenForms.OfType(Of frmProject).Except(before).Single
                           Assert.Equal("T10 Bridge", created.txtContractName.Text)
                           Assert.Equal(bridge.ToString, Key(created), ignoreCase:=True)
                           created.Close()

                           view.FocusedRowHandle = Handle(view, "CONTRACTNAME", "T10 Annex")
                           ' A user's double-click is simulated by invoking the protected
                           ' Control.OnDoubleClick on the grid control, which raises its
                           ' DoubleClick event.
                           GetType(Control).GetMethod("OnDoubleClick", Flags).Invoke(f.GridControl1, {EventArgs.Empty})
                           Pump()
                           created = Application.OpenForms.OfType(Of frmProject).Except(before).Single
                           Assert.Equal("T10 Annex", created.txtContractName.Text)
                           created.Close()
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub ProjectEditor_OpensEmpty_LoadsEveryField_AndComputesEndDateDaysRunAndCompletion()
        ' A start nine days ago makes the expected days run 9.
        Dim start = Today.AddDays(-9)
        Dim project = AddProject("T10 Editor", "Cebu T10", start)
        Dim ev = "INSERT INTO tblProjectHolidayWeather (INDEXER, MASTER_ID, DESCRIPTION, EVENT_DATE, EVENT_TYPE) VALUES (@p0, @p1, @p2, @p3, @p4)"
        ' One holiday on day 3 and one weather event on day 5 after the start.
        Execute(ev, Guid.NewGuid, project, "Founders Day", start.AddDays(3), "HOLIDAY")
        Execute(ev, Guid.NewGuid, project, "Storm", start.AddDays(5), "WEATHER")
        ' Describes a fresh or cleared editor: blank pickers, zero numbers, empty texts, no
        ' weekday checked, Active checked, today's date, no key and empty event grids.
        Dim assertEmpty = Sub(f As frmProject)
                              For Each v In {f.txtStartDate.EditValue, f.txtEndDate.EditValue, f.cbProjectType.EditValue, f.txtBidDate.EditValue, f.cbSupervisor.EditValue, f.txtClient.EditValue}
                                  Assert.True(IsBlank(v))
                              Next
                              For Each v In {f.txtCompletionAsToCost.EditValue, f.txtCompletionAsToDuration.EditValue, f.txtDaysRun.EditValue, f.txtProjectedProfit.EditValue, f.txtContractPrice.EditValue, f.txtNoOfDays.EditValue}
                                  Assert.Equal(0D, CDec(v))
                              Next
                              For Each t In {f.txtLevels, f.txtProjectCode, f.txtLength, f.txtWidth, f.txtContractName, f.txtRemarks, f.txtLocation}
                                  Assert.Equal("", t.Text)
                              Next
                              Assert.Empty({f.chkSunday, f.chkMonday, f.chkTuesday, f.chkWednesday, f.chkThursday, f.chkFriday, f.chkSaturday, f.chkFinished}.Where(Function(c) c.Checked))
                              Assert.True(f.chkActive.Checked)
                              Assert.Equal(Today, CDate(f.txtDate.EditValue))
                              Assert.Equal("", Key(f))
                              Assert.Empty(Rows(f.GridView1))
                              Assert.Empty(Rows(f.GridView2))
                              ' The empty holiday grid still has its columns, so rows added later
                              ' can set EVENT_DATE.
                              Assert.True(CType(f.GridView1.DataSource, DataView).Table.Columns.Contains("EVENT_DATE"))
                          End Sub
        AppFixture.Run(Sub()
                           Dim f = Editor()
                           assertEmpty(f)
                           f.LoadProject(project.ToString)
                           Assert.Equal(project.ToString, Key(f), ignoreCase:=True)
                           Assert.Equal("Commercial", f.cbProjectType.Text)
                           Assert.Equal("P-T10", f.txtProjectCode.Text)
                           Assert.Equal("Blue Bay Holdings", f.txtClient.Text)
                           Assert.Equal(#11/20/2026#, CDate(f.txtDate.EditValue))
                           Assert.Equal({"T10 Editor", "Cebu T10", "T10 remarks", "30", "15", "3"}, {f.txtContractName, f.txtLocation, f.txtRemarks, f.txtLength, f.txtWidth, f.txtLevels}.Select(Function(t) t.Text))
                           Assert.True(f.chkActive.Checked)
                           Assert.False(f.chkFinished.Checked)
                           Assert.Equal("Garcia, Pedro", f.cbSupervisor.Text)
                           Assert.Equal(#11/10/2026#, CDate(f.txtBidDate.EditValue))
                           Assert.Equal(250000D, CDec(f.txtProjectedProfit.EditValue))
                           Assert.Equal(1750000D, CDec(f.txtContractPrice.EditValue))
                           Assert.Equal(start, CDate(f.txtStartDate.EditValue))
                           Assert.Equal(45, CInt(f.txtNoOfDays.EditValue))
                           ' The checkboxes run Sunday to Saturday and mirror the SUN..SAT columns
                           ' 1,0,1,0,1,0,1.
                           Assert.Equal({True, False, True, False, True, False, True}, {f.chkSunday, f.chkMonday, f.chkTuesday, f.chkWednesday, f.chkThursday, f.chkFriday, f.chkSaturday}.Select(Function(c) c.Checked))
                           ' GridView1 holds the HOLIDAY events and GridView2 the WEATHER events.
                           Assert.Equal({"Founders Day"}, Rows(f.GridView1).Select(Function(r) CStr(r("DESCRIPTION"))))
                           Assert.Equal(start.AddDays(3), CDate(Rows(f.GridView1)(0)("EVENT_DATE")))
                           Assert.Equal({"Storm"}, Rows(f.GridView2).Select(Function(r) CStr(r("DESCRIPTION"))))
                           ' End date is start plus duration, 45 days. The loaded events do not
                           ' shift it. Days run is today minus start, 9.
                           Assert.Equal(start.AddDays(45), CDate(f.txtEndDate.EditValue))
                           Assert.Equal(9, CInt(f.txtDaysRun.EditValue))

                           ' Typing a duration recalculates on the spot: the end is start+36, and
                           ' completion by duration is days run ÷ duration, 9/36 = 0.25.
                           f.txtNoOfDays.Text = "36"
                           Assert.Equal(start.AddDays(36), CDate(f.txtEndDate.EditValue))
                           Assert.Equal(0.25, CDbl(f.txtCompletionAsToDuration.EditValue), 6)
                           ' Moving the start five days ahead makes days run −5 and the end
                           ' today+5+36 = today+41.
                           f.txtStartDate.EditValue = Today.AddDays(5)
                           Assert.Equal(-5, CInt(f.txtDaysRun.EditValue))
                           Assert.Equal(Today.AddDays(41), CDate(f.txtEndDate.EditValue))
                           f.txtNoOfDays.Text = "10"
                           ' With days run negative, completion shows 0 rather than −5/10.
                           Assert.Equal(0D, CDec(f.txtCompletionAsToDuration.EditValue))
                           Assert.Equal(Today.AddDays(15), CDate(f.txtEndDate.EditValue))

                           ' New clears every field back to the state assertEmpty checks.
                           f.cmdNew.PerformClick()
                           assertEmpty(f)
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub ProjectSave_ChecksInOrder_ThenSavesProjectEventsWarehouseAndNumbers_AndKeepsTheKey()
        Dim name = "T10 Saved Project"
        Dim start = #1/5/2027#
        ' Reads the end time of the single task of project k.
        Dim taskEnd = Function(k As String) CDate(Scalar("SELECT TaskEndTime FROM tblProjectTasks WHERE MASTER_ID = @p0", k))
        AppFixture.Run(Sub()
                           Dim f = Editor()
                           ' Each failing Save shows exactly one message, for the first check that
                           ' fails. Fixing one field at a time proves the order: client, contract
                           ' name, location, duration, finished, contract price, projected profit.
                           Assert.Equal({"Please select a valid client/customer"}, Save(f))
                           f.txtClient.EditValue = Acme
                           Assert.Equal({"Please input a valid contract name"}, Save(f))
                           f.txtContractName.Text = name
                           Assert.Equal({"Please input a valid location"}, Save(f))
                           f.txtLocation.Text = "Pasig T10"
                           Assert.Equal({"Please input a valid duration for this project"}, Save(f))
                           f.txtNoOfDays.Text = "30"
                           ' A checked Finished box blocks saving, even for a project not yet
                           ' stored.
                           f.chkFinished.Checked = True
                           Assert.Equal({"Cannot modify this project, it is already finished."}, Save(f))
                           f.chkFinished.Checked = False
                           Assert.Equal({"Please input a valid contract price"}, Save(f))
                           f.txtContractPrice.Text = "1500000"
                           Assert.Equal({"Please input a valid projected profit amount"}, Save(f))
                           ' A negative profit is rejected with the same message as an empty one.
                           f.txtProjectedProfit.Text = "-1"
                           Assert.Equal({"Please input a valid projected profit amount"}, Save(f))
                           f.txtProjectedProfit.Text = "200000"
                           f.txtStartDate.EditValue = start
                           ' Events dated before the project start are still saved.
                           AddEvent(f.GridView1, "Rizal Day", start.AddDays(-30))
                           AddEvent(f.GridView2, "Typhoon", start.AddDays(-29))
                           Assert.Equal({"Successfully saved"}, Save(f))

                           Dim k = Key(f)
                           Dim p = AppFixture.Query("SELECT * FROM tblProjectsMaster WHERE CONTRACTNAME = @p0", name)
                           Assert.Equal(1, p.Rows.Count)
                           Assert.Equal(k, p.Rows(0)("INDEXER").ToString, ignoreCase:=True)
                           ' Assert.Equal compares the boxed values with Equals, so types must
                           ' match too: DURATION as Integer and the money columns as Decimal.
                           Assert.Equal(New Object() {CompanyId, Acme, "Pasig T10", 30, 1500000D, 200000D, True, False, start},
                                        {"BRANCH_INDEXER", "CUSTOMER_INDEXER", "LOCATION", "DURATION", "CONTRACTPRICE", "PROJECTED_PROFIT", "ACTIVE", "FINISHED", "STARTDATE"}.Select(Function(c) p.Rows(0)(c)))
                           Dim events = AppFixture.Query("SELECT DESCRIPTION, EVENT_TYPE FROM tblProjectHolidayWeather WHERE MASTER_ID = @p0 ORDER BY EVENT_TYPE", k)
                           Assert.Equal({"Rizal Day HOLIDAY", "Typhoon WEATHER"}, events.Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1)))
                           ' The save also creates exactly one warehouse for the project. It is
                           ' named and located like the project, belongs to the branch, and is
                           ' flagged as project and profit centre.
                           Dim wh = AppFixture.Query("SELECT * FROM tblItemWarehouses WHERE PROJECT_INDEXER = @p0", k)
                           Assert.Equal(1, wh.Rows.Count)
                           Assert.Equal(New Object() {name, "Pasig T10", CompanyId, True, True, True}, {"WAREHOUSENAME", "WAREHOUSELOCATION", "COMPANY_INDEXER", "ACTIVE", "IS_PROJECT", "IS_PROFIT_CENTER"}.Select(Function(c) wh.Rows(0)(c)))
                           Dim whKey = wh.Rows(0)("INDEXER")
                           ' The warehouse gets the logged-in warehouse's transaction numbers: the
                           ' same DOCTYPE and CHARINDEX pairs, each with LASTNO 1.
                           Dim numbers = AppFixture.Query("SELECT DOCTYPE, CHARINDEX, LASTNO FROM tblTransactionNumbers WHERE WAREHOUSE_INDEXER = @p0 ORDER BY DOCTYPE", whKey)
                           Dim template = AppFixture.Query("SELECT DOCTYPE, CHARINDEX FROM tblTransactionNumbers WHERE WAREHOUSE_INDEXER = @p0 ORDER BY DOCTYPE", WarehouseId)
                           Assert.Equal(template.Rows.Cast(Of DataRow).Select(Function(r) r(0) & r(1)), numbers.Rows.Cast(Of DataRow).Select(Function(r) r(0) & r(1)))
                           Assert.All(numbers.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(1L, CLng(r("LASTNO"))))
                           Assert.True(CInt(Scalar("SELECT COUNT(*) FROM tblREGULARITEMS_QTY WHERE WAREHOUSE_INDEXER = @p0", whKey)) > 0)

                           ' A task of the project: holidays and weather days inside it lengthen it.
                           Execute("INSERT INTO tblProjectTasks (INDEXER, MASTER_ID, TaskCode, TaskName, TaskStartTime, TaskEndTime, TaskDuration, WITHCHILD) VALUES (@p0, @p1, '1', 'Works', @p2, @p3, '10.00:00:00', 0)",
                                   Guid.NewGuid, k, start, start.AddDays(10))
                           ' A second Save updates the same project (its key was kept).
                           AddEvent(f.GridView1, "Independence", start.AddDays(2))
                           ' Independence (start+2) and Rain (start+5) fall inside the task's ten
                           ' days, while the first two events, 30 and 29 days before the start, do
                           ' not. So the end moves 10+2 days past the start.
                           AddEvent(f.GridView2, "Rain", start.AddDays(5))
                           Assert.Equal({"Successfully saved"}, Save(f))
                           Assert.Equal(k, Key(f))
                           Assert.Equal(start.AddDays(12), taskEnd(k))

                           f.txtContractName.Text = name & " II"
                           ' The renamed project is updated in place, and its warehouse name
                           ' follows. Moving Independence to start+20 takes it outside the task,
                           ' leaving only Rain: start+11.
                           f.GridView1.GetDataRow(Handle(f.GridView1, "DESCRIPTION", "Independence"))("EVENT_DATE") = start.AddDays(20)
                           Assert.Equal({"Successfully saved"}, Save(f))
                           Assert.Equal(start.AddDays(11), taskEnd(k))
                           Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tblProjectsMaster WHERE CONTRACTNAME = @p0", name)))
                           Assert.Equal(name & " II", Scalar("SELECT CONTRACTNAME FROM tblProjectsMaster WHERE INDEXER = @p0", k))
                           Assert.Equal({name & " II"}, AppFixture.Query("SELECT WAREHOUSENAME FROM tblItemWarehouses WHERE PROJECT_INDEXER = @p0", k).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
                           Assert.Equal(start.AddDays(20), CDate(Scalar("SELECT EVENT_DATE FROM tblProjectHolidayWeather WHERE DESCRIPTION = 'Independence'")))

                           ' Deleting Rain removes its row, leaving no event inside the task:
                           ' start+10.
                           f.GridView2.DeleteRow(Handle(f.GridView2, "DESCRIPTION", "Rain"))
                           Assert.Equal({"Successfully saved"}, Save(f))
                           Assert.Equal(start.AddDays(10), taskEnd(k))
                           Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tblProjectHolidayWeather WHERE DESCRIPTION = 'Rain'")))

                           ' A Save that fails keeps the key: the next one updates the same project.
                           AddEvent(f.GridView1, "Clash", start.AddDays(40))
                           ' Stores a row with the same INDEXER as the unsaved Clash row, so the
                           ' save's insert of Clash fails with a SqlException. The message box
                           ' text starts with that exception's type name.
                           Execute("INSERT INTO tblProjectHolidayWeather (INDEXER, DESCRIPTION) VALUES (@p0, 'T10 Clash')", Rows(f.GridView1).Single(Function(r) r.RowState = DataRowState.Added)("INDEXER"))
                           Assert.StartsWith("System.Data.SqlClient.SqlException", Save(f).Single)
                           Execute("DELETE FROM tblProjectHolidayWeather WHERE DESCRIPTION = 'T10 Clash'")
                           ' Clash is still an Added row in the grid, so once the blocking row is
                           ' gone the retry inserts it, and the project keeps its key.
                           Assert.Equal({"Successfully saved"}, Save(f))
                           Assert.Equal(k, Key(f))
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub ProjectDeleteAndClose_AskFirst_RefuseFinishedOrToolsAsCoded()
        AppFixture.Run(Sub()
                           Dim f = Editor()
                           ' With no project loaded, Delete refuses at once, without asking.
                           Assert.Equal({"Please select a valid project to delete."}, AppFixture.MessagesOf(Sub() f.cmdDelete.PerformClick()))

                           ' A new project, once saved, can be closed: its warehouse, restocking and crew are released.
                           f.txtClient.EditValue = Acme
                           ' Just enough to pass every save check. No start date is set.
                           f.txtContractName.Text = "T10 To Close"
                           f.txtLocation.Text = "T10 Clear Site"
                           f.txtNoOfDays.Text = "30"
                           f.txtContractPrice.Text = "900000"
                           f.txtProjectedProfit.Text = "90000"
                           Assert.Equal({"Successfully saved"}, Save(f))
                           Dim k = Key(f)
                           Dim wh = Scalar("SELECT INDEXER FROM tblItemWarehouses WHERE PROJECT_INDEXER = @p0", k)
                           ' A restocking row with STATUS 1 and an employee tied to the project,
                           ' so the close can be seen releasing both.
                           Execute("INSERT INTO tblREGULARITEMS_RESTOCKING (INDEXER, ITEM_INDEXER, WAREHOUSE_INDEXER, STATUS) VALUES (@p0, 'B3000000-0000-0000-0000-000000000001', @p1, 1)", Guid.NewGuid, wh)
                           Execute("INSERT INTO tblEmployee (INDEXER, IDNO, LASTNAME, FIRSTNAME, BRANCH_INDEXER, PROJECT_INDEXER, ACTIVE) VALUES (@p0, 'T10', 'Crew', 'T10', @p1, @p2, 0)", Guid.NewGuid, CompanyId, k)
                           ' The question gets Yes from the default answer, then the close runs.
                           Assert.Equal({"Are you sure you want to close?", "Successfully closed"}, AppFixture.MessagesOf(Sub() f.cmdCloseProject.PerformClick()))
                           ' After closing: Finished set, DATECLOSED filled, warehouse inactive,
                           ' restocking STATUS 0, employee's project cleared, and the form's
                           ' Finished box checked.
                           Assert.True(CBool(Scalar("SELECT FINISHED FROM tblProjectsMaster WHERE INDEXER = @p0", k)))
                           Assert.False(IsBlank(Scalar("SELECT DATECLOSED FROM tblProjectsMaster WHERE INDEXER = @p0", k)))
                           Assert.False(CBool(Scalar("SELECT ACTIVE FROM tblItemWarehouses WHERE INDEXER = @p0", wh)))
                           Assert.Equal(0, CInt(Scalar("SELECT STATUS FROM tblREGULARITEMS_RESTOCKING WHERE WAREHOUSE_INDEXER = @p0", wh)))
                           Assert.True(IsBlank(Scalar("SELECT PROJECT_INDEXER FROM tblEmployee WHERE IDNO = 'T10'")))
                           Assert.True(f.chkFinished.Checked)
                           ' A closed project is refused for deletion after the question and stays
                           ' active.
                           Assert.Equal({"Are you sure you want to delete?", "Project is in used. Please try again"}, AppFixture.MessagesOf(Sub() f.cmdDelete.PerformClick()))
                           Assert.True(CBool(Scalar("SELECT ACTIVE FROM tblProjectsMaster WHERE INDEXER = @p0", k)))
                           f.Close()

                           ' A tool at the project's location stops the close.
                           Dim twin = AddProject("T10 Tooled", "T10 Other Site")
                           ' Two projects share a name but not a location. The drill's equipment
                           ' location matches only the second.
                           Dim tooled = AddProject("T10 Tooled", "T10 Tool Yard")
                           Dim tool = Guid.NewGuid
                           ' The drill is inserted as inactive, and the refusal below still
                           ' occurs.
                           Execute("INSERT INTO tblItems (INDEXER, ITEMNAME_NUMBER, ITEM_TYPE, ACTIVE) VALUES (@p0, 'T10-DRILL', 'Power Tools', 0)", tool)
                           Execute("INSERT INTO tblItemsEquipmentDetails (INDEXER, EQUIPMENT_INDEXER, LOCATION) VALUES (@p0, @p1, 'T10 Tool Yard')", Guid.NewGuid, tool)
                           f = Editor(tooled)
                           Assert.Equal({"Are you sure you want to close?", "Cannot close this project, please return tools that are assigned to this project first."},
                                        AppFixture.MessagesOf(Sub() f.cmdCloseProject.PerformClick()))
                           ' The refused close leaves the project unfinished.
                           Assert.False(CBool(Scalar("SELECT FINISHED FROM tblProjectsMaster WHERE INDEXER = @p0", tooled)))

                           ' Delete finds the loaded project by its key, not by the edited name or an older project of that name, asks, then flags it.
                           AppFixture.Answers.Enqueue(DialogResult.No)
                           ' The queued No answers the question, so nothing more is shown and the
                           ' project stays active.
                           Assert.Equal({"Are you sure you want to delete?"}, AppFixture.MessagesOf(Sub() f.cmdDelete.PerformClick()))
                           Assert.True(CBool(Scalar("SELECT ACTIVE FROM tblProjectsMaster WHERE INDEXER = @p0", tooled)))
                           ' The name box now matches no project. The delete below still acts on
                           ' the loaded key.
                           f.txtContractName.Text = "T10 No Such Project"
                           Assert.Equal({"Are you sure you want to delete?", "Successfully deleted"}, AppFixture.MessagesOf(Sub() f.cmdDelete.PerformClick()))
                           Dim row = AppFixture.Query("SELECT ACTIVE, DELFLAG FROM tblProjectsMaster WHERE INDEXER = @p0", tooled).Rows(0)
                           ' Delete keeps the row but sets ACTIVE false and DELFLAG true. The twin
                           ' of the same name is untouched, and the form is then cleared.
                           Assert.Equal({False, True}, {CBool(row(0)), CBool(row(1))})
                           Assert.True(CBool(Scalar("SELECT ACTIVE FROM tblProjectsMaster WHERE INDEXER = @p0", twin)))
                           Assert.Equal("", f.txtContractName.Text)
                           Assert.Equal("", Key(f))
                           f.Close()
                       End Sub)
    End Sub
End Class
