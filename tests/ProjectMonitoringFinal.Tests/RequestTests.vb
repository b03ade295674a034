Imports System.Reflection
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports ProjectMonitoringFinal
Imports Xunit

''' <summary>
''' Like ProcurementTests, these tests belong to the "app" collection, so they run one at a time,
''' never in parallel.
''' </summary>
<Collection("app")>
Public Class RequestTests
    Private Shared ReadOnly Footings As New Guid("C1000000-0000-0000-0000-000000000005")
    Private Shared ReadOnly Cement As New Guid("B3000000-0000-0000-0000-000000000001")
    Private Shared ReadOnly Rebar As New Guid("B3000000-0000-0000-0000-000000000003")
    Private Shared ReadOnly Sand As New Guid("B3000000-0000-0000-0000-000000000002")
    Private Shared ReadOnly RebarPerLot As New Guid("B4000000-0000-0000-0000-000000000004")
    ''' <summary>
    ''' Protected event raisers such as OnLeave, OnClick and OnLinkClicked are non-public instance
    ''' methods as far as reflection is concerned. These flags let the helpers invoke them as if the
    ''' user had acted.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    ' A request of the sample project with two lines: 10 bags of cement at 250, 20 pieces of rebar at 320.
    Private Shared Function NewRequest(no As String, Optional project As Object = Nothing, Optional preparer As Object = Nothing, Optional branch As Object = Nothing) As Guid
        Dim id = Guid.NewGuid
        ' APPROVED and DISAPPROVED start at 0, so each new request is still open to approval or
        ' dis-approval.
        Execute("INSERT INTO tblRequestsMaster (INDEXER, TRANSNO, TRANSDATE, PROJECT_INDEXER, REMARKS, PREPAREDBY_INDEXER, APPROVED, DISAPPROVED, BRANCH_INDEXER, REQUESTEDBY, RECOMMENDEDBY, REQUESTTO) " &
                "VALUES (@p0, @p1, @p2, @p3, 'For the footings', @p4, 0, 0, @p5, 'Juan Cruz', 'Pedro Garcia', 'Main Warehouse')",
                id, no, Date.Today, If(project, SampleProjectId), If(preparer, UserId), If(branch, CompanyId))
        ' @p6 fills both REQUEST and APPROVEDQUANTITY, so every line starts approved at the
        ' quantity asked. CONVERSION is 1 and the line type is Materials.
        Dim line = "INSERT INTO tblRequestsDetails (INDEXER, MASTER_ID, ITEM_INDEXER, DESCRIPTION, UNITMEASURE, UNITMSR_INDEXER, BUDGET, REQUEST, APPROVEDQUANTITY, ESTIMATEDCOST, ESTIMATEDAMOUNT, " &
                   "PURPOSE, DATENEEDED, REMARKS, TYPE, SEQNO, CONVERSION, BUNDLE, SPLIT) VALUES (NEWID(), @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p6, @p7, @p8, 'Footings', @p9, '', 'Materials', @p10, 1, 0, 0)"
        Execute(line, id, Cement, "Portland cement 40kg", "bag", New Guid("B2000000-0000-0000-0000-000000000002"), 100, 10, 250, 2500, Date.Today.AddDays(7), 1)
        ' Rebar line: budget 200, request 20, cost 320, amount 20 × 320 = 6400, SEQNO 2.
        Execute(line, id, Rebar, "Rebar 12mm x 6m", "pc", New Guid("B2000000-0000-0000-0000-000000000001"), 200, 20, 320, 6400, Date.Today.AddDays(7), 2)
        Return id
    End Function

    Private Shared Function Cells(g As GridControl) As DataGridView
        ' A DevExpress grid is read through the single DataGridView it hosts; Single fails if
        ' there isn't exactly one.
        Return g.Controls.OfType(Of DataGridView).Single
    End Function

    ' The values of one field in the rows the grid shows.
    Private Shared Function Shown(g As GridControl, field As String) As List(Of Object)
        Pump()
        ' Values come from each row's bound DataRowView. So only the rows the grid currently shows
        ' are returned, in display order, after any filter the form has applied.
        Return Cells(g).Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView)(field)).ToList
    End Function

    Private Shared Function RowOf(g As GridControl, field As String, value As Object) As Integer
        ' IndexOf compares boxed values with Equals, so a Guid matches by value. A value that
        ' isn't shown gives -1.
        Return Shown(g, field).IndexOf(value)
    End Function

    ' Types text into a cell as the user does, then leaves the grid, which posts the row.
    Private Shared Sub Type(g As GridControl, row As Integer, col As GridColumn, text As String)
        Dim dg = Cells(g)
        ' The same index is used as the view's row handle and as the DataGridView row index, so
        ' the two must line up. Focusing the view first makes the edit land on the row the view
        ' treats as current.
        CType(g.MainView, ColumnView).FocusedRowHandle = row
        ' The column is found by its Tag being the very same GridColumn object.
        dg.CurrentCell = dg(dg.Columns.Cast(Of DataGridViewColumn).Single(Function(c) c.Tag Is col).Index, row)
        ' Entering edit mode is asserted because a refused editor would leave EditingControl as
        ' Nothing on the next line.
        Assert.True(dg.BeginEdit(True))
        dg.EditingControl.Text = text
        dg.EndEdit()
        ' OnLeave is protected, so it is reached through reflection on the GridControl's runtime
        ' type.
        g.GetType.GetMethod("OnLeave", Flags).Invoke(g, {EventArgs.Empty})
    End Sub

    ' Clicks a popup column's "..." cell.
    Private Shared Sub OpenPopup(g As GridControl, row As Integer, col As GridColumn)
        Dim dg = Cells(g)
        CType(g.MainView, ColumnView).FocusedRowHandle = row
        ' The event is built from the popup column's index and the given row, the same arguments a
        ' click on that cell's button would carry.
        Dim args As New DataGridViewCellEventArgs(dg.Columns.Cast(Of DataGridViewColumn).Single(Function(c) c.Tag Is col).Index, row)
        ' OnCellContentClick is invoked directly, so the handler runs without a mouse position or
        ' hit test.
        dg.GetType.GetMethod("OnCellContentClick", Flags).Invoke(dg, {args})
        Pump()
    End Sub

    ' Clicks the given row of a popup's grid, which closes the popup.
    Private Shared Sub Pick(g As GridControl, row As Integer)
        ' The row is focused first because the popup grid's click handling reads the chosen row
        ' from the view's focused handle.
        CType(g.MainView, ColumnView).FocusedRowHandle = row
        Dim dg = Cells(g)
        dg.GetType.GetMethod("OnClick", Flags).Invoke(dg, {EventArgs.Empty})
    End Sub

    Private Shared Sub Click(link As LinkLabel)
        ' The label's first link is passed, as a real click on its text would pass it.
        link.GetType.GetMethod("OnLinkClicked", Flags).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    ' Add Item shows frmLookup modally: a timer started first works it from inside its loop and closes it.
    Private Shared Sub WithLookup(open As Action, work As Action(Of frmLookup))
        Dim err As Exception = Nothing
        ' A 50 ms WinForms timer ticks on the UI thread, and the modal loop keeps delivering its
        ' ticks while open() is blocked.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' Only a visible frmLookup counts. A hidden one, or none at all
                               ' yet, makes the tick return and wait for the next one.
                               Dim l = Application.OpenForms.OfType(Of frmLookup).FirstOrDefault(Function(x) x.Visible)
                               If l Is Nothing Then Return
                               ' Stopping before the work keeps a later tick from working the same
                               ' lookup again while the assertions inside it run.
                               t.Stop()
                               Try
                                   work(l)
                               Catch ex As Exception
                                   ' The exception is held rather than thrown from inside the
                                   ' tick. The lookup is then closed anyway so that open() can
                                   ' return.
                                   err = ex
                               End Try
                               l.Close()
                           End Sub
        t.Start()
        open()
        t.Dispose()
        ' The held exception is rethrown on the test's own path, with its message copied and the
        ' original kept as the inner exception.
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    ' Focuses the request's row in the list and opens it with Details or Edit.
    Private Shared Function OpenFromList(Of T As Form)(list As frmRequests, id As Guid, button As DevExpress.XtraEditors.SimpleButton) As T
        ' RowOf's index is used as the row handle, so an id that isn't listed gives -1.
        list.GridView1.FocusedRowHandle = RowOf(list.GridControl1, "INDEXER", id)
        button.PerformClick()
        Pump()
        ' Last takes the most recently opened form of that type, which is the one the button has
        ' just opened.
        Return Application.OpenForms.OfType(Of T).Last
    End Function

    <Fact>
    Public Sub List_ShowsTheBranchsRequests_RefreshReloads_TheBoxesFilter()
        ' Fresh ids keep this test's project and clerk apart from the seeded sample data.
        Dim annex = Guid.NewGuid, clerk = Guid.NewGuid
        Execute("INSERT INTO tblProjectsMaster (INDEXER, BRANCH_INDEXER, CONTRACTNAME) VALUES (@p0, @p1, 'Warehouse Annex')", annex, CompanyId)
        Execute("INSERT INTO tblusermstr (INDEXER, UserCode, NAME) VALUES (@p0, 'CLERK', 'Clerk')", clerk)
        ' Three requests are made: one of the sample project prepared by the current user, one of
        ' the annex prepared by the clerk, and one in another branch that the list must not show.
        NewRequest("L1-0001")
        NewRequest("L1-0002", annex, clerk)
        NewRequest("L2-0001", branch:=Guid.NewGuid)
        Try
            AppFixture.Run(Sub()
                               Dim f = Open(Of frmRequests)()
                               ' Only numbers starting with L are kept, and they are sorted, so
                               ' requests left by other tests don't affect the comparison.
                               Dim listed = Function() Shown(f.GridControl1, "TRANSNO").Cast(Of String).Where(Function(s) s.StartsWith("L")).OrderBy(Function(s) s).ToArray
                               Assert.Equal({"L1-0001", "L1-0002"}, listed())
                               NewRequest("L1-0003")
                               ' A request inserted after the form opened stays hidden until
                               ' Refresh reloads the list.
                               Assert.Equal({"L1-0001", "L1-0002"}, listed())
                               f.cmdRefresh.PerformClick()
                               Assert.Equal({"L1-0001", "L1-0002", "L1-0003"}, listed())
                               f.txtRequestNo.Text = "L1-0002"
                               ' Here the whole list is compared, so L1-0002 must be the only row
                               ' the number box lets through.
                               Assert.Equal({"L1-0002"}, Shown(f.GridControl1, "TRANSNO"))
                               f.txtRequestNo.Text = ""
                               f.txtContract.Text = "Warehouse"
                               ' Warehouse matches only the annex project created above.
                               Assert.Equal({"L1-0002"}, Shown(f.GridControl1, "TRANSNO"))
                               f.txtContract.Text = "Two-Storey"
                               ' Two-Storey matches the sample project, whose contract the Print
                               ' test reads as Two-Storey Residence; that project holds L1-0001
                               ' and L1-0003.
                               Assert.Equal({"L1-0001", "L1-0003"}, listed())
                               f.txtPreparedBy.Text = "Cle"
                               ' The contract box still holds Two-Storey, yet only the clerk's
                               ' L1-0002 is expected. So typing in the preparer box replaces the
                               ' contract filter rather than adding to it.
                               Assert.Equal({"L1-0002"}, Shown(f.GridControl1, "TRANSNO"))
                               f.Close()
                           End Sub)
        Finally
            ' The pattern L_-% covers both the L1- and L2- numbers. Lines are deleted before their
            ' masters.
            Execute("DELETE FROM tblRequestsDetails WHERE MASTER_ID IN (SELECT INDEXER FROM tblRequestsMaster WHERE TRANSNO LIKE 'L_-%')")
            Execute("DELETE FROM tblRequestsMaster WHERE TRANSNO LIKE 'L_-%'")
            Execute("DELETE FROM tblProjectsMaster WHERE INDEXER = @p0", annex)
            Execute("DELETE FROM tblusermstr WHERE INDEXER = @p0", clerk)
        End Try
    End Sub

    <Fact>
    Public Sub NewRequest_LoadsTheBudget_AddsPicks_Recomputes_Removes_SavesWithTheNextNumber()
        ' The DOCTYPE 1 counter is read first so the saved number can be predicted as its next
        ' value.
        Dim lastNo = CLng(Scalar("SELECT LASTNO FROM tblTransactionNumbers WHERE DOCTYPE = 1"))
        AppFixture.Run(Sub()
                           Dim list = Open(Of frmRequests)()
                           list.cmdNew.PerformClick()
                           Pump()
                           Dim f = Application.OpenForms.OfType(Of frmRequest).Last
                           ' A new request shows New until it is saved and numbered.
                           Assert.Equal("New", f.txtTransNo.Text)
                           Assert.Equal({"Please select a valid project."}, AppFixture.MessagesOf(Sub() Click(f.lnkAddItem)))
                           f.txtProject.EditValue = SampleProjectId
                           ' Add Item checks the project first, then the task, before it opens the
                           ' lookup.
                           Assert.Equal({"Please select a valid task."}, AppFixture.MessagesOf(Sub() Click(f.lnkAddItem)))
                           f.cboTasks.EditValue = Footings
                           ' Load brings in the task's budget lines, which here are cement and
                           ' rebar.
                           f.cmdLoad.PerformClick()
                           Assert.Equal({"Portland cement 40kg", "Rebar 12mm x 6m"}, Shown(f.gridMaterial, "DESCRIPTION").OrderBy(Function(s) s))

                           Dim pickSand = Sub(l As frmLookup)
                                              Dim items = Shown(l.GridControl1, "ITEMNAME_NUMBER")
                                              Assert.Contains("SND-001", items)
                                              Assert.DoesNotContain("EQP-001", items)
                                              l.txtItemDescription.Text = "Portland cement"
                                              Assert.Equal({"CEM-001"}, Shown(l.GridControl1, "ITEMNAME_NUMBER"))
                                              ' Cement is already a budget line, so selecting it
                                              ' gives the duplicate message and adds nothing.
                                              l.cmdSelect.PerformClick()
                                              l.txtItemDescription.Text = ""
                                              l.txtItemCode.Text = "SND-001"
                                              Assert.Equal({"Washed sand"}, Shown(l.GridControl1, "PURCHASE_DESCRIPTION"))
                                              l.cmdSelect.PerformClick()
                                              ' Once sand has been selected, it no longer appears
                                              ' in the lookup under the same code filter.
                                              Assert.Empty(Shown(l.GridControl1, "ITEMNAME_NUMBER"))
                                          End Sub
                           Dim said = AppFixture.MessagesOf(Sub() WithLookup(Sub() Click(f.lnkAddItem), pickSand))
                           ' Only the cement pick produced a message; the sand pick was added
                           ' silently.
                           Assert.Equal({"Cannot add this item, it is already in the list. Please try again"}, said)
                           Dim added = RowOf(f.gridMaterial, "ITEM_INDEXER", Sand)
                           Assert.Equal("Washed sand", f.BandedGridView1.GetDataRow(added)("DESCRIPTION"))
                           Assert.Equal(1D, CDec(f.BandedGridView1.GetDataRow(added)("REQUEST")))
                           ' A picked item starts with a request of 1 and is needed a week from
                           ' today.
                           Assert.Equal(Date.Today.AddDays(7), f.BandedGridView1.GetDataRow(added)("DATENEEDED"))

                           Dim cem = RowOf(f.gridMaterial, "ITEM_INDEXER", Cement)
                           Type(f.gridMaterial, cem, f.colREQUEST, "4")
                           Dim line = f.BandedGridView1.GetDataRow(cem)
                           ' Typing 4 recomputes the amount as 4 × 250 = 1000 and copies the
                           ' request into APPROVEDQUANTITY.
                           Assert.Equal(1000D, CDec(line("ESTIMATEDAMOUNT")))
                           Assert.Equal(4D, CDec(line("APPROVEDQUANTITY")))

                           Dim reb = RowOf(f.gridMaterial, "ITEM_INDEXER", Rebar)
                           Type(f.gridMaterial, reb, f.colREQUEST, "2")
                           line = f.BandedGridView1.GetDataRow(reb)
                           ' The amount is 2 × 320 = 640 at the budget cost.
                           Assert.Equal(640D, CDec(line("ESTIMATEDAMOUNT")))
                           OpenPopup(f.gridMaterial, reb, f.colFunc)
                           ' The popup lists two price lines for rebar and focuses the first one.
                           Assert.Equal(2, Shown(f.gridlookup, "UNITCOST").Count)
                           Assert.Equal(0, f.gridviewlookup.FocusedRowHandle)
                           Pick(f.gridlookup, 1)
                           Assert.Equal("lot", line("UNITMEASURE"))
                           Assert.Equal(3100D, CDec(line("BUNITPRICE")))
                           ' Picking the second price line switches the unit to lot and the price
                           ' to 3100, so the amount becomes 2 × 3100 = 6200.
                           Assert.Equal(6200D, CDec(line("ESTIMATEDAMOUNT")))

                           f.BandedGridView1.FocusedRowHandle = cem
                           ' Remove Item acts on the view's focused row, which is why cement is
                           ' focused just before.
                           Click(f.lnkRemoveItem)
                           Assert.Equal({"Rebar 12mm x 6m", "Washed sand"}, Shown(f.gridMaterial, "DESCRIPTION"))

                           f.txtRequestTo.Text = "Main Warehouse"
                           f.txtRequestedBy.Text = "Juan Cruz"
                           Assert.Equal({"Successfully updated"}, AppFixture.MessagesOf(Sub() f.cmdSave.PerformClick()))
                           ' The number is REQ- followed by LASTNO + 1 padded to eight digits.
                           ' With LASTNO 41 it would be REQ-00000042, and 42 would be stored back
                           ' as the counter.
                           Assert.Equal("REQ-" & (lastNo + 1).ToString("00000000"), f.txtTransNo.Text)
                           Assert.Equal(lastNo + 1, CLng(Scalar("SELECT LASTNO FROM tblTransactionNumbers WHERE DOCTYPE = 1")))
                           Dim master = AppFixture.Query("SELECT * FROM tblRequestsMaster WHERE TRANSNO = @p0", f.txtTransNo.Text).Rows(0)
                           Assert.Equal(SampleProjectId, master("PROJECT_INDEXER"))
                           Assert.Equal(UserId, master("PREPAREDBY_INDEXER"))
                           Assert.Equal("Juan Cruz", master("REQUESTEDBY"))
                           Dim lines = AppFixture.Query("SELECT * FROM tblRequestsDetails WHERE MASTER_ID = @p0 ORDER BY SEQNO", master("INDEXER")).Rows
                           Assert.Equal(2, lines.Count)
                           ' Saved lines follow the grid's order after the removal: rebar first,
                           ' then sand.
                           Assert.Equal({Rebar, Sand}, {lines(0)("ITEM_INDEXER"), lines(1)("ITEM_INDEXER")})
                           ' The lot price line is saved with a conversion of 10, and
                           ' PRICE_LINENUM points at that price line.
                           Assert.Equal({2D, 3100D, 6200D, 10D}, {lines(0)("REQUEST"), lines(0)("ESTIMATEDCOST"), lines(0)("ESTIMATEDAMOUNT"), lines(0)("CONVERSION")})
                           Assert.Equal(RebarPerLot, lines(0)("PRICE_LINENUM"))
                           ' A request that has been saved can't be saved again from the same
                           ' form.
                           Assert.Equal({"Please select new transaction and try again"}, AppFixture.MessagesOf(Sub() f.cmdSave.PerformClick()))
                           f.Close()
                           list.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub AddItem_TakesEachPicksOwnBudgetLineAndItsActual()
        ' Five rebar used at 320 are recorded so that the rebar line has an actual; cement and
        ' sand have none.
        Execute("INSERT INTO tblMISDetails (PRD_INDEXER, ITEM_INDEXER, USED_QTY, UNITPRICE) VALUES ('C2000000-0000-0000-0000-000000000002', @p0, 5, 320)", Rebar)
        Try
            AppFixture.Run(Sub()
                               Dim f = Open(Of frmRequest)()
                               f.txtProject.EditValue = SampleProjectId
                               f.cboTasks.EditValue = Footings
                               ' Items are added without Load, so every budget figure has to come
                               ' with the pick itself.
                               WithLookup(Sub() Click(f.lnkAddItem), Sub(l)
                                                                         For Each code In {"CEM-001", "RSB-012", "SND-001"}
                                                                             l.txtItemCode.Text = code
                                                                             l.cmdSelect.PerformClick()
                                                                         Next
                                                                     End Sub)
                               Dim line = Function(item As Guid) f.BandedGridView1.GetDataRow(RowOf(f.gridMaterial, "ITEM_INDEXER", item))
                               Assert.Equal({100D, 250D, 0D}, {line(Cement)("BUDGET"), line(Cement)("BUNITPRICE"), line(Cement)("ACTUAL")})
                               Assert.Equal({200D, 320D, 5D}, {line(Rebar)("BUDGET"), line(Rebar)("BUNITPRICE"), line(Rebar)("ACTUAL")})
                               ' Sand has no budget line for this task, so its budget and budget
                               ' price stay DBNull while its actual is 0.
                               Assert.Equal({DBNull.Value, DBNull.Value, 0D}, {line(Sand)("BUDGET"), line(Sand)("BUNITPRICE"), line(Sand)("ACTUAL")})
                               f.txtRequestTo.Text = "Main Warehouse"
                               Assert.Equal({"Successfully updated"}, AppFixture.MessagesOf(Sub() f.cmdSave.PerformClick()))
                               ' The saved lines are keyed by item id, so the checks don't depend
                               ' on the order they were saved in.
                               Dim saved = AppFixture.Query("SELECT d.ITEM_INDEXER, d.BUDGET, d.ESTIMATEDCOST FROM tblRequestsDetails d JOIN tblRequestsMaster m ON m.INDEXER = d.MASTER_ID WHERE m.TRANSNO = @p0", f.txtTransNo.Text).Rows.Cast(Of DataRow).ToDictionary(Function(r) CType(r(0), Guid))
                               Assert.Equal({100D, 250D}, {saved(Cement)("BUDGET"), saved(Cement)("ESTIMATEDCOST")})
                               ' ESTIMATEDCOST is stored from each item's own budget price.
                               Assert.Equal({200D, 320D}, {saved(Rebar)("BUDGET"), saved(Rebar)("ESTIMATEDCOST")})
                               f.Close()
                           End Sub)
        Finally
            ' Every row of tblMISDetails is removed, so later tests see no actuals at all.
            Execute("DELETE FROM tblMISDetails")
        End Try
    End Sub

    <Fact>
    Public Sub Print_ShowsTheRequestsHeaderAndLinesInTheViewer()
        Dim id = NewRequest("P3-0001")
        AppFixture.Run(Sub()
                           Dim list = Open(Of frmRequests)()
                           Dim view = OpenFromList(Of frmRequestView)(list, id, list.cmdDetails)
                           view.cmdPrint.PerformClick()
                           Pump()
                           ' Print opens the report form, which is taken as the newest one of its
                           ' type.
                           Dim rpt = Application.OpenForms.OfType(Of frmrptProjectRequest).Last
                           Dim labels = rpt.CrystalReportViewer1.Controls.OfType(Of Label).Select(Function(l) l.Text).ToList
                           Assert.Contains("Material Request", labels)
                           ' The header labels are joined so each FIELD: value pair can be matched
                           ' as a substring.
                           Dim header = String.Join(vbLf, labels)
                           Assert.Contains("TRANSNO: P3-0001", header)
                           Assert.Contains("CONTRACTNAME: Two-Storey Residence", header)
                           Assert.Contains("REQUESTTO: Main Warehouse", header)
                           Dim lines = rpt.CrystalReportViewer1.Controls.OfType(Of DataGridView).Single.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView)).ToList
                           Assert.Equal({"Portland cement 40kg", "Rebar 12mm x 6m"}, lines.Select(Function(r) r("DESCRIPTION")))
                           ' The requested quantities come straight from the seeded lines, 10 and
                           ' 20.
                           Assert.Equal({10D, 20D}, lines.Select(Function(r) CDec(r("REQUEST"))))
                           rpt.Close()
                           view.Close()
                           list.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub Details_ShowsTheRequest_ApproveAndDisApproveAskSaveAndLockTheButtons()
        ' Two fresh requests are used, one to approve and one to dis-approve, so neither decision
        ' affects the other.
        Dim a = NewRequest("V4-0001"), d = NewRequest("V4-0002")
        AppFixture.Run(Sub()
                           Dim list = Open(Of frmRequests)()
                           Dim view = OpenFromList(Of frmRequestView)(list, a, list.cmdDetails)
                           Assert.Equal("V4-0001", view.txtTransNo.Text)
                           Assert.Equal("Two-Storey Residence", view.txtProject.Text)
                           Assert.Equal({"Main Warehouse", "Juan Cruz", "Pedro Garcia"}, {view.txtRequestTo.Text, view.txtRequestedBy.Text, view.txtRecommendedBy.Text})
                           Assert.Equal({"Portland cement 40kg", "Rebar 12mm x 6m"}, Shown(view.gridMaterial, "DESCRIPTION"))
                           ' The queued No answers the confirmation, so nothing is written, as the
                           ' next check shows.
                           AppFixture.Answers.Enqueue(DialogResult.No)
                           Assert.Equal({"Are you sure you want to approve?"}, AppFixture.MessagesOf(Sub() view.cmdApprove.PerformClick()))
                           Assert.False(CBool(Scalar("SELECT APPROVED FROM tblRequestsMaster WHERE INDEXER = @p0", a)))
                           ' Row 0 is cement (SEQNO 1); its approved quantity is lowered from 10
                           ' to 8 before approval.
                           Type(view.gridMaterial, 0, view.colAPPROVEDQUANTITY, "8")
                           view.txtApprovalRemarks.Text = "Two bags less"
                           ' With no answer queued, the confirmation goes through to approval,
                           ' which is why both messages appear.
                           Assert.Equal({"Are you sure you want to approve?", "Successfully approved"}, AppFixture.MessagesOf(Sub() view.cmdApprove.PerformClick()))
                           Assert.False(view.cmdApprove.Enabled Or view.cmdDisApprove.Enabled)
                           Assert.True(view.chkApproved.Checked)
                           Dim m = AppFixture.Query("SELECT * FROM tblRequestsMaster WHERE INDEXER = @p0", a).Rows(0)
                           Assert.Equal({True, False}, {m("APPROVED"), m("DISAPPROVED")})
                           Assert.Equal("Two bags less", m("APPROVAL_REMARKS"))
                           Assert.Equal(UserId, m("APPROVEDBY_INDEXER"))
                           ' The edited approved quantity is saved along with the approval.
                           Assert.Equal(8D, CDec(Scalar("SELECT APPROVEDQUANTITY FROM tblRequestsDetails WHERE MASTER_ID = @p0 AND SEQNO = 1", a)))
                           view.Close()

                           view = OpenFromList(Of frmRequestView)(list, d, list.cmdDetails)
                           AppFixture.Answers.Enqueue(DialogResult.No)
                           Assert.Equal({"Are you sure you want to dis-approve?"}, AppFixture.MessagesOf(Sub() view.cmdDisApprove.PerformClick()))
                           ' Answering No leaves the dis-approve button usable for the next try.
                           Assert.True(view.cmdDisApprove.Enabled)
                           Assert.Equal({"Are you sure you want to dis-approve?", "Successfully dis-approved"}, AppFixture.MessagesOf(Sub() view.cmdDisApprove.PerformClick()))
                           Assert.False(view.cmdApprove.Enabled Or view.cmdDisApprove.Enabled)
                           Assert.True(view.chkDisapproved.Checked)
                           m = AppFixture.Query("SELECT * FROM tblRequestsMaster WHERE INDEXER = @p0", d).Rows(0)
                           Assert.Equal({False, True}, {m("APPROVED"), m("DISAPPROVED")})
                           view.Close()

                           ' Reopening the approved request reads its state back from the
                           ' database: the box is ticked and both buttons stay disabled.
                           view = OpenFromList(Of frmRequestView)(list, a, list.cmdDetails)
                           Assert.True(view.chkApproved.Checked)
                           Assert.False(view.cmdApprove.Enabled Or view.cmdDisApprove.Enabled)
                           view.Close()
                           list.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub Edit_SavesTheHeaderAndLines_DeleteAsksAndRemovesTheRequestAndItsLines()
        Dim id = NewRequest("E5-0001")
        AppFixture.Run(Sub()
                           Dim list = Open(Of frmRequests)()
                           Dim f = OpenFromList(Of frmRequestEdit)(list, id, list.cmdEdit)
                           Assert.Equal("E5-0001", f.txtTransNo.Text)
                           Assert.Equal({"Portland cement 40kg", "Rebar 12mm x 6m"}, Shown(f.gridMaterial, "DESCRIPTION"))
                           f.txtRequestTo.Text = "Site Warehouse"
                           f.txtRequestedBy.Text = "Ana Reyes"
                           f.txtRecommendedBy.Text = "Juan Cruz"
                           ' Row 1 is rebar (SEQNO 2). It gets a request of 3 and a new purpose,
                           ' and then the lot price line is picked.
                           Type(f.gridMaterial, 1, f.colREQUEST, "3")
                           Type(f.gridMaterial, 1, f.colPURPOSE, "Column ties")
                           OpenPopup(f.gridMaterial, 1, f.colFunc)
                           Pick(f.gridlookup, 1)
                           ' 3 × 3100 = 9300 at the lot price.
                           Assert.Equal({3100D, 9300D}, {f.AdvBandedGridView1.GetDataRow(1)("ESTIMATEDCOST"), f.AdvBandedGridView1.GetDataRow(1)("ESTIMATEDAMOUNT")})
                           Assert.Equal({"Successfully saved"}, AppFixture.MessagesOf(Sub() f.cmdSave.PerformClick()))
                           Dim m = AppFixture.Query("SELECT * FROM tblRequestsMaster WHERE INDEXER = @p0", id).Rows(0)
                           Assert.Equal({"Site Warehouse", "Ana Reyes", "Juan Cruz"}, {m("REQUESTTO"), m("REQUESTEDBY"), m("RECOMMENDEDBY")})
                           Dim lines = AppFixture.Query("SELECT d.*, u.UNITMEASURE AS UNITNAME FROM tblRequestsDetails d JOIN tblItemUnitMeasures u ON u.INDEXER = d.UNITMSR_INDEXER WHERE MASTER_ID = @p0 ORDER BY SEQNO", id).Rows
                           ' The cement line keeps its seeded 10 × 250 = 2500.
                           Assert.Equal({10D, 250D, 2500D}, {lines(0)("REQUEST"), lines(0)("ESTIMATEDCOST"), lines(0)("ESTIMATEDAMOUNT")})
                           Assert.Equal({3D, 3100D, 9300D, 10D}, {lines(1)("REQUEST"), lines(1)("ESTIMATEDCOST"), lines(1)("ESTIMATEDAMOUNT"), lines(1)("CONVERSION")})
                           ' The unit name is read through UNITMSR_INDEXER, so switching to lot
                           ' must change that id and not just the text.
                           Assert.Equal({"Column ties", "lot"}, {lines(1)("PURPOSE"), lines(1)("UNITNAME")})
                           Dim view = OpenFromList(Of frmRequestView)(list, id, list.cmdDetails)
                           view.cmdPrint.PerformClick()
                           Pump()
                           Dim rpt = Application.OpenForms.OfType(Of frmrptProjectRequest).Last
                           Dim printed = rpt.CrystalReportViewer1.Controls.OfType(Of DataGridView).Single.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView)("UNITMEASURE"))
                           ' The printed units come from the saved lines: bag and lot.
                           Assert.Equal({"bag", "lot"}, printed)
                           rpt.Close()
                           view.Close()

                           AppFixture.Answers.Enqueue(DialogResult.No)
                           ' Answering No keeps the request, which the count then confirms.
                           Assert.Equal({"Are you sure you want to delete?"}, AppFixture.MessagesOf(Sub() f.cmdDelete.PerformClick()))
                           Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM tblRequestsMaster WHERE INDEXER = @p0", id)))
                           Assert.Equal({"Are you sure you want to delete?", "Successfully deleted"}, AppFixture.MessagesOf(Sub() f.cmdDelete.PerformClick()))
                           ' A confirmed delete closes and disposes the edit form.
                           Assert.True(f.IsDisposed)
                           Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tblRequestsMaster WHERE INDEXER = @p0", id)))
                           ' The request's lines are deleted along with it.
                           Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tblRequestsDetails WHERE MASTER_ID = @p0", id)))
                           list.Close()
                       End Sub)
    End Sub
End Class
