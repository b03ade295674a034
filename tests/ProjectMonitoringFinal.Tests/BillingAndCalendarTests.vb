Imports System.Reflection
Imports ProjectMonitoringFinal
Imports Xunit

''' <summary>
''' Tests in one xUnit collection never run in parallel with each other, so these tests do not race
''' over the shared database or the forms.
''' </summary>
<Collection("app")>
Public Class BillingAndCalendarTests
    ''' <summary>
    ''' Fixed ids of two subcontractors; the tests expect the vendor list to show them as "Reyes
    ''' Electrical" and "Santos Plumbing".
    ''' </summary>
    Private Shared ReadOnly Reyes As New Guid("B5000000-0000-0000-0000-000000000001")
    Private Shared ReadOnly Santos As New Guid("B5000000-0000-0000-0000-000000000002")
    ''' <summary>
    ''' Instance and NonPublic reach the protected On... event methods of controls, which Raise
    ''' calls in place of real user input.
    ''' </summary>
    Private Shared ReadOnly Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    ' A project of the company with a task subcontracted to Reyes (25% and 10,000.00 billed so far) and one to Santos.
    Private Shared Function SeedProject(name As String) As Guid()
        Dim p = Guid.NewGuid, task = Guid.NewGuid, t1 = Guid.NewGuid, t2 = Guid.NewGuid
        Execute("INSERT INTO tblProjectsMaster (INDEXER, BRANCH_INDEXER, CONTRACTNAME, DELFLAG) VALUES (@p0, @p1, @p2, 0)", p, CompanyId, name)
        Execute("INSERT INTO tblProjectTasks (INDEXER, MASTER_ID, TaskCode, TaskName) VALUES (@p0, @p1, '1', 'Roofing'), (@p2, @p1, '2', 'Plumbing')", t1, p, t2)
        ' The Reyes line has a budget of 40,000 and a rate of 0.2 and is already 25% and 10,000
        ' billed, so it is the line a Reyes billing continues from; the Santos line stays at zero.
        Execute("INSERT INTO tblProjectsDetailsSubCon (INDEXER, MASTER_ID, SUBCON_INDEXER, BAMOUNT, DELFLAG, TASK_REFERENCE, PERCENTAGE, P_PREVIOUS, P_THISPERIOD, P_TODATE, A_PREVIOUS, A_THISPERIOD, A_TODATE) VALUES " &
                "(@p0, @p1, @p2, 40000, 0, @p3, 0.2, 0, 0.25, 0.25, 0, 10000, 10000), (NEWID(), @p1, @p4, 30000, 0, @p5, 0.1, 0, 0, 0, 0, 0, 0)", task, p, Reyes, t1, Santos, t2)
        ' Index 0 is the project and index 1 the Reyes subcontract line, which Task reads back.
        Return {p, task}
    End Function

    ' A saved Reyes billing of the project whose line bills pct and amt this period on top of 25% and 10,000.00.
    Private Shared Function SeedBilling(project As Guid(), transNo As String, day As Date, pct As Decimal, amt As Decimal) As Guid
        Dim b = Guid.NewGuid
        Execute("INSERT INTO tblSubConBillingMaster (INDEXER, TRANSNO, TRANSDATE, PROJECT_INDEXER, SUBCON_INDEXER, BRANCH_INDEXER, RATE, TOTALAMOUNT, REMARKS, PREPAREDBY, CONFIRMEDBY, RECOMMENDAPPROVAL, CONFORME, HOUSEKEEPINGSAFETY, APPROVEDBY, CHECKBY, APPROVEDBYALL, CREATEDBY, DELFLAG) " &
                "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, 0.02, @p6, '', 'Cruz', '', '', 'Reyes Electrical', '', '', '', '', 'ADMIN', 0)", b, transNo, day, project(0), Reyes, CompanyId, 10000 + amt)
        ' The detail's to-date values are 0.25 + pct and 10,000 + amt, and the master total is
        ' 10,000 + amt; with pct 0.1 and amt 4,000 that gives 35% and 14,000. The task row itself
        ' is left at 25% and 10,000.
        Execute("INSERT INTO tblSubConBillingDetails (INDEXER, MASTER_ID, TASK_INDEXER, PREVPERCENTAGE, THISPERIODPERCENTAGE, TODATEPERCENTAGE, PREVAMOUNT, THISPERIODAMOUNT, TODATEAMOUNT, RATEPERITEM) " &
                "VALUES (NEWID(), @p0, @p1, 0.25, @p2, @p3, 10000, @p4, @p5, 0.2)", b, project(1), pct, 0.25D + pct, amt, 10000 + amt)
        Return b
    End Function

    Private Shared Function Task(project As Guid()) As DataRow
        Return AppFixture.Query("SELECT * FROM tblProjectsDetailsSubCon WHERE INDEXER = @p0", project(1)).Rows(0)
    End Function

    Private Shared Function Listed(cbo As DevExpress.XtraEditors.LookUpEdit, field As String) As IEnumerable(Of String)
        ' The lookup's list comes from a BindingSource over DataRowViews, so each entry is read by
        ' column name.
        Return CType(cbo.Properties.DataSource, BindingSource).List.Cast(Of DataRowView).Select(Function(r) CStr(r(field)))
    End Function

    ' Types text into a grid cell as a user does and leaves the cell.
    Private Shared Sub EditCell(grid As DevExpress.XtraGrid.GridControl, row As Integer, field As String, text As String)
        ' The single DataGridView inside the grid control is edited; Single throws if there is
        ' none or more than one.
        Dim g = grid.Controls.OfType(Of DataGridView).Single
        ' The column is found by its bound field rather than by position, so the test still works
        ' if the columns are reordered.
        g.CurrentCell = g(g.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = field).Index, row)
        ' Begin and end edit make the grid commit the text and run its edit events, which is where
        ' the to-date values and the total get recalculated.
        g.BeginEdit(True)
        g.EditingControl.Text = text
        g.EndEdit()
    End Sub

    Private Shared Sub Raise(c As Control, method As String, e As EventArgs)
        ' The On... methods are protected, so they are found and called by reflection with the
        ' event arguments given.
        c.GetType.GetMethod(method, Flags).Invoke(c, {e})
    End Sub

    ' Answers the dialog of type T, once it shows, with the given steps.
    Private Shared Function WhenShown(Of T As Form)(answer As Action(Of T)) As Timer
        ' A WinForms timer ticks on the UI thread, so it keeps firing while a modal dialog's own
        ' message loop blocks the test's call.
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible AndAlso x.Modal)
                                If f Is Nothing Then Return
                                ' The timer is stopped before answering so the dialog is answered
                                ' once; callers wrap it in Using so it is disposed even if no
                                ' dialog ever shows.
                                tm.Stop()
                                answer(f)
                            End Sub
        tm.Start()
        Return tm
    End Function

    <Fact>
    Public Sub NewBilling_ListsLoadsTheTasksComputesTheTotalAndSavesWithItsNumber()
        Dim p = SeedProject("Billing New Site")
        AppFixture.Run(Sub()
                           Dim f = Open(Of frmBilling)()
                           Assert.Contains("Billing New Site", Listed(f.cboProjects, "CONTRACTNAME"))
                           ' Other vendors may be in the list, so only the two seeded names are
                           ' compared, in their listed order.
                           Assert.Equal({"Reyes Electrical", "Santos Plumbing"}, Listed(f.cboSubcontractors, "VENDORNAME").Where(Function(n) n.StartsWith("Reyes") OrElse n.StartsWith("Santos")))
                           ' The project is checked before the contractor, so each message appears
                           ' only after the earlier field is filled.
                           Assert.Equal({"Please select a valid project."}, AppFixture.MessagesOf(Sub() f.cmdLoadDetails.PerformClick()))
                           f.cboProjects.EditValue = p(0)
                           Assert.Equal({"Please select a valid contractor."}, AppFixture.MessagesOf(Sub() f.cmdLoadDetails.PerformClick()))
                           f.cboSubcontractors.EditValue = Reyes
                           ' Picking the subcontractor fills Conforme with the vendor's name.
                           Assert.Equal("Reyes Electrical", f.txtConforme.Text)
                           Assert.Empty(AppFixture.MessagesOf(Sub() f.cmdLoadDetails.PerformClick()))
                           Pump()
                           ' One row is loaded although the project has two tasks, because only
                           ' the Reyes line belongs to the chosen subcontractor.
                           Assert.Equal(1, CType(f.GridControl1.DataSource, DataView).Count)
                           Dim row = f.BandedGridView1.GetDataRow(0)
                           Assert.Equal("Roofing", row("TaskName"))
                           Assert.Equal(0.25D, CDec(row("P_PREVIOUS")))
                           Assert.Equal(10000D, CDec(row("A_PREVIOUS")))
                           ' Saving with nothing billed this period is refused.
                           Assert.Equal({"Document has invalid amount."}, AppFixture.MessagesOf(Sub() f.cmdSave.PerformClick()))
                           ' The percentage is typed as 30 and kept as a fraction: 0.25 + 0.30 =
                           ' 0.55, while 10,000 + 12,000 = 22,000 is both the to-date amount and
                           ' the document total.
                           EditCell(f.GridControl1, 0, "P_THISPERIOD", "30")
                           EditCell(f.GridControl1, 0, "A_THISPERIOD", "12000")
                           Assert.Equal(0.55D, CDec(row("P_TODATE")))
                           Assert.Equal(22000D, CDec(row("A_TODATE")))
                           Assert.Equal(22000D, CDec(f.txtTotalAmount.EditValue))

                           ' LASTNO is read before saving because the saved document takes the
                           ' next number, e.g. 41 gives SCB-00000042.
                           Dim last = CLng(Scalar("SELECT LASTNO FROM tblTransactionNumbers WHERE DOCTYPE = 140 AND BRANCH_INDEXER = @p0", CompanyId))
                           Assert.Equal({"Successfully updated"}, AppFixture.MessagesOf(Sub() f.cmdSave.PerformClick()))
                           Assert.Equal("SCB-" & (last + 1).ToString("00000000"), f.txtTransNo.Text)
                           Dim m = AppFixture.Query("SELECT * FROM tblSubConBillingMaster WHERE TRANSNO = @p0", f.txtTransNo.Text).Rows(0)
                           Assert.Equal(p(0), CType(m("PROJECT_INDEXER"), Guid))
                           Assert.Equal(Reyes, CType(m("SUBCON_INDEXER"), Guid))
                           Assert.Equal(0.02D, CDec(m("RATE")))
                           Assert.Equal(22000D, CDec(m("TOTALAMOUNT")))
                           Assert.Equal("ADMIN", m("CREATEDBY"))
                           Assert.Equal(12000D, CDec(Scalar("SELECT THISPERIODAMOUNT FROM tblSubConBillingDetails WHERE MASTER_ID = @p0", m("INDEXER"))))
                           ' Saving also writes the new to-date values back onto the task line.
                           Assert.Equal(0.55D, CDec(Task(p)("P_TODATE")))
                           Assert.Equal(22000D, CDec(Task(p)("A_TODATE")))
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub F2InTransNo_ListsTheBillingsFiltersThemAndLoadsThePickedOne()
        Dim p = SeedProject("Billing Lookup Site"), q = SeedProject("Other Lookup Site")
        ' Both billing numbers start with LK-000, but only LK-0002 belongs to a project whose name
        ' contains "Other Lookup".
        SeedBilling(p, "LK-0001", #11/2/2026#, 0.1D, 4000)
        SeedBilling(q, "LK-0002", #11/3/2026#, 0.2D, 8000)
        AppFixture.Run(Sub()
                           Dim f = Open(Of frmBilling)()
                           Dim counts As New List(Of Integer)
                           Using tm = WhenShown(Of frmLookup)(Sub(lk)
                                                                   Dim dv As DataView = lk.GridView1.DataSource
                                                                   lk.txtSubConBillTransNo.Text = "LK-000"
                                                                   ' The count after each filter is recorded: 2 for the
                                                                   ' number filter, then 1 once the project filter is
                                                                   ' added as well.
                                                                   counts.Add(dv.Count)
                                                                   lk.txtSubConBillProject.Text = "Other Lookup"
                                                                   counts.Add(dv.Count)
                                                                   lk.GridView1.FocusedRowHandle = 0
                                                                   lk.cmdSelect.PerformClick()
                                                               End Sub)
                               ' F2 on the number box opens the lookup dialog, which the timer
                               ' answers by selecting the one remaining row.
                               Raise(f.txtTransNo, "OnKeyUp", New KeyEventArgs(Keys.F2))
                           End Using
                           Pump()
                           Assert.Equal({2, 1}, counts)
                           Assert.Equal("LK-0002", f.txtTransNo.Text)
                           Assert.Equal(q(0), CType(f.cboProjects.EditValue, Guid))
                           Assert.Equal(Reyes, CType(f.cboSubcontractors.EditValue, Guid))
                           ' The loaded total is the seeded 10,000 + 8,000 = 18,000, and the grid
                           ' shows the billing's own 20% for this period.
                           Assert.Equal(18000D, CDec(f.txtTotalAmount.EditValue))

                           Dim row = f.BandedGridView1.GetDataRow(0)
                           Assert.Equal(0.2D, CDec(row("P_THISPERIOD")))
                           Assert.Equal(18000D, CDec(row("A_TODATE")))
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub LoadedBilling_ChangedAndSaved_UpdatesItsLineAndTheTask()
        Dim p = SeedProject("Billing Update Site")
        Dim b = SeedBilling(p, "UP-0001", #11/5/2026#, 0.1D, 4000)
        AppFixture.Run(Sub()
                           Dim f = Open(Of frmBilling)()
                           f.LoadData(b.ToString)
                           Pump()
                           f.txtRemarks.Text = "second visit"
                           ' Changing this period from 4,000 to 6,000 gives a total of 10,000 +
                           ' 6,000 = 16,000.
                           EditCell(f.GridControl1, 0, "A_THISPERIOD", "6000")
                           Assert.Equal(16000D, CDec(f.txtTotalAmount.EditValue))

                           Assert.Equal({"Successfully updated"}, AppFixture.MessagesOf(Sub() f.cmdSave.PerformClick()))
                           Dim m = AppFixture.Query("SELECT * FROM tblSubConBillingMaster WHERE INDEXER = @p0", b).Rows(0)
                           Assert.Equal("second visit", m("REMARKS"))
                           Assert.Equal(16000D, CDec(m("TOTALAMOUNT")))
                           Assert.Equal("ADMIN", m("UPDATEDBY"))
                           ' Saving a loaded billing replaces its line instead of adding a second
                           ' one.
                           Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM tblSubConBillingDetails WHERE MASTER_ID = @p0", b)))
                           Assert.Equal(16000D, CDec(Scalar("SELECT TODATEAMOUNT FROM tblSubConBillingDetails WHERE MASTER_ID = @p0", b)))
                           Assert.Equal(16000D, CDec(Task(p)("A_TODATE")))
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub Delete_OnlyTheLatestBilling_RestoresTheTaskFromThePreviousOne()
        Dim p = SeedProject("Billing Delete Site"), q = SeedProject("Billing Single Site")
        Dim older = SeedBilling(p, "DL-0001", #11/10/2026#, 0.1D, 4000)
        Dim latest = SeedBilling(p, "DL-0002", #11/20/2026#, 0.2D, 8000)
        Dim only = SeedBilling(q, "DL-0003", #11/10/2026#, 0.1D, 4000)
        AppFixture.Run(Sub()
                           Dim f = Open(Of frmBilling)()
                           ' With nothing loaded, delete is refused.
                           Assert.Equal({"Please load a valid billing document and try again"}, AppFixture.MessagesOf(Sub() f.cmdDelete.PerformClick()))
                           f.LoadData(older.ToString)
                           ' DL-0001 is older than DL-0002 on the same project, so it cannot be
                           ' deleted until the later one is gone; its DELFLAG stays false.
                           Assert.Equal({"Cannot continue, please delete latest billings."}, AppFixture.MessagesOf(Sub() f.cmdDelete.PerformClick()))
                           Assert.False(Scalar("SELECT DELFLAG FROM tblSubConBillingMaster WHERE INDEXER = @p0", older))
                           f.LoadData(latest.ToString)
                           Assert.Equal({"Successfully deleted."}, AppFixture.MessagesOf(Sub() f.cmdDelete.PerformClick()))
                           ' After a delete the form is cleared back to a new document.
                           Assert.Equal("New", f.txtTransNo.Text)
                           Dim m = AppFixture.Query("SELECT * FROM tblSubConBillingMaster WHERE INDEXER = @p0", latest).Rows(0)
                           Assert.True(m("DELFLAG"))
                           Assert.Equal("ADMIN", m("DELETEDBY"))
                           ' The detail lines are removed, while the master is only flagged as
                           ' deleted and keeps who deleted it.
                           Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tblSubConBillingDetails WHERE MASTER_ID = @p0", latest)))
                           ' The task returns to the to-date values of the remaining older
                           ' billing: 0.25 + 0.1 = 0.35 and 10,000 + 4,000 = 14,000.
                           Assert.Equal(0.35D, CDec(Task(p)("P_TODATE")))
                           Assert.Equal(14000D, CDec(Task(p)("A_TODATE")))
                           f.LoadData(only.ToString)
                           Assert.Equal({"Successfully deleted."}, AppFixture.MessagesOf(Sub() f.cmdDelete.PerformClick()))
                           ' With no earlier billing left, the task goes to zero rather than back
                           ' to its seeded 25% and 10,000.
                           Assert.Equal(0D, CDec(Task(q)("P_TODATE")))
                           Assert.Equal(0D, CDec(Task(q)("A_TODATE")))
                           f.Close()
                       End Sub)
    End Sub

    ' The calendar opens on 28 Dec 2012 with six days shown; day d's column starts at 48 + d * width and 08:00 is at 44.
    Private Shared Function Slot(f As frmMyCalendar, day As Integer, hour As Double) As Point
        Dim s = f.SchedulerControl1
        ' x is the centre of the day's column: the width after 49 pixels is split into six. y
        ' gives 40 pixels an hour from 08:00, plus 5 to fall inside the slot, so 10:00 is at 44 +
        ' 80 + 5 = 129.
        Return New Point(CInt(48 + (day + 0.5) * (s.Width - 49) / 6), CInt(44 + (hour - 8) * 40 + 5))
    End Function

    Private Shared Sub Appointment(subject As String, start As Date)
        ' Each seeded appointment lasts one hour and belongs to the current user.
        Execute("INSERT INTO tblMyCalendar (ID, USERID, STATUS, SUBJECT, LABEL, STARTTIME, ENDTIME, ALLDAY, EVENTTYPE) VALUES (NEWID(), @p0, 0, @p1, 0, @p2, @p3, 0, 0)", UserId, subject, start, start.AddHours(1))
    End Sub

    Private Shared Function Rows(f As frmMyCalendar) As IEnumerable(Of DataRow)
        ' Rows marked Deleted are left out, both because reading fields of a deleted DataRow
        ' throws and so that a deleted appointment counts as gone before saving.
        Return f.MYCALENDAR_DATA.Tables("tblMyCalendar").Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted)
    End Function

    Private Shared Function Subjects(f As frmMyCalendar) As List(Of String)
        Return Rows(f).Select(Function(r) CStr(r("SUBJECT"))).ToList
    End Function

    <Fact>
    Public Sub Calendar_ShowsTheSavedAppointmentsOfTheVisibleDays()
        Appointment("Cal inside", #12/28/2012 9:00:00 AM#)
        Appointment("Cal next", #1/5/2013 9:00:00 AM#)
        AppFixture.Run(Sub()
                           Dim f = Open(Of frmMyCalendar)()
                           Assert.Contains("Cal inside", Subjects(f))
                           Assert.DoesNotContain("Cal next", Subjects(f))
                           Raise(f.SchedulerControl1, "OnKeyDown", New KeyEventArgs(Keys.Right))
                           ' Right moves the view on by six days, from 28 Dec to 3 Jan, so 5 Jan
                           ' comes into view and 28 Dec leaves it.
                           Assert.Equal(#1/3/2013#, f.DateNavigator1.SelectionStart)
                           Assert.Contains("Cal next", Subjects(f))
                           Assert.DoesNotContain("Cal inside", Subjects(f))
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub Calendar_NewAppointmentGetsItsIdAndUser_SavedItShowsAtTheNextOpening()
        AppFixture.Run(Sub()
                           Dim f = Open(Of frmMyCalendar)()
                           ' The double-click opens a new appointment at the cursor, so the cursor
                           ' is placed on day 1 at 10:00, which is 29 Dec 2012.
                           Cursor.Position = f.SchedulerControl1.PointToScreen(Slot(f, 1, 10))
                           Using tm = WhenShown(Of Form)(Sub(d)
                                                              ' Any visible modal form is treated as the
                                                              ' appointment dialog: its first text box takes the
                                                              ' subject and its accept button confirms it.
                                                              d.Controls.OfType(Of TextBox).First.Text = "Cal new"
                                                              d.AcceptButton.PerformClick()
                                                          End Sub)
                               Raise(f.SchedulerControl1, "OnDoubleClick", EventArgs.Empty)
                           End Using
                           Dim row = Rows(f).Single(Function(r) r("SUBJECT") = "Cal new")
                           Assert.NotEqual(Guid.Empty, CType(row("ID"), Guid))
                           Assert.Equal(UserId, CType(row("USERID"), Guid))
                           Assert.Equal(#12/29/2012 10:00:00 AM#, CDate(row("STARTTIME")))
                           ' Moving on to other days before saving keeps the new appointment.
                           Raise(f.SchedulerControl1, "OnKeyDown", New KeyEventArgs(Keys.Right))
                           Assert.Equal({"Successfully saved"}, AppFixture.MessagesOf(Sub() f.cmdSave.PerformClick()))
                           f.Close()
                           f = Open(Of frmMyCalendar)()
                           Assert.Contains("Cal new", Subjects(f))
                           f.Close()
                       End Sub)
        ' Exactly one row is stored, so saving and reopening do not duplicate the appointment.
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM tblMyCalendar WHERE SUBJECT = 'Cal new'")))
    End Sub

    <Fact>
    Public Sub Calendar_MovedAndDeletedAppointmentsAreSaved()
        Appointment("Cal move", #12/30/2012 9:00:00 AM#)
        Appointment("Cal delete", #12/31/2012 9:00:00 AM#)
        AppFixture.Run(Sub()
                           Dim f = Open(Of frmMyCalendar)()
                           Dim s = f.SchedulerControl1
                           ' Refresh runs before each mouse sequence so the appointments are laid
                           ' out where the computed points hit them.
                           s.Refresh()
                           ' Dragging 40 pixels down moves "Cal move" one hour, from 09:00 to
                           ' 10:00 on 30 Dec.
                           Dim a = Slot(f, 2, 9), b = New Point(a.X, a.Y + 40)
                           Raise(s, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, a.X, a.Y, 0))
                           Raise(s, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, b.X, b.Y, 0))
                           Raise(s, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, b.X, b.Y, 0))
                           s.Refresh()
                           Dim c = Slot(f, 3, 9)
                           ' A click at 09:00 on 31 Dec selects "Cal delete", so the Delete key
                           ' removes that appointment.
                           Raise(s, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, c.X, c.Y, 0))
                           Raise(s, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, c.X, c.Y, 0))
                           Raise(s, "OnKeyDown", New KeyEventArgs(Keys.Delete))
                           Assert.DoesNotContain("Cal delete", Subjects(f))
                           Assert.Equal({"Successfully saved"}, AppFixture.MessagesOf(Sub() f.cmdSave.PerformClick()))
                           f.Close()
                       End Sub)
        Assert.Equal(#12/30/2012 10:00:00 AM#, CDate(Scalar("SELECT STARTTIME FROM tblMyCalendar WHERE SUBJECT = 'Cal move'")))
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tblMyCalendar WHERE SUBJECT = 'Cal delete'")))
    End Sub
End Class
