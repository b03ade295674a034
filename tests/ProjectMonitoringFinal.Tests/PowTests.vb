Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGanttView
Imports Infragistics.Win.UltraWinSchedule
Imports ProjectMonitoringFinal
Imports Xunit

<Collection("app")>
Public Class PowTests
    ''' <summary>
    ''' Instance members of either visibility, for reaching the chart's internals by reflection.
    ''' </summary>
    Private Shared ReadOnly Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    ''' <summary>
    ''' Fixed keys used by AddLines as the material line's item (Cement) and unit of measure (Bag).
    ''' </summary>
    Private Shared ReadOnly Cement As New Guid("B3000000-0000-0000-0000-000000000001")
    Private Shared ReadOnly Bag As New Guid("B2000000-0000-0000-0000-000000000002")

    ' A contract of the branch with tasks "code|name|parent code", one after another from 1 Feb 2027, two days each.
    Private Shared Function AddContract(name As String, ParamArray tasks() As String) As Guid
        ' k becomes the contract key and ids maps each task code to its new key, so a parent code
        ' can become ParentTaskID. A parent must therefore come before its children, or the
        ' dictionary lookup fails. day advances two days per task, so tasks follow one another
        ' without overlap.
        Dim k = Guid.NewGuid, ids As New Dictionary(Of String, Guid), day = #2/1/2027#
        Execute("INSERT INTO tblProjectsMaster (INDEXER, BRANCH_INDEXER, CONTRACTNAME, ACTIVE, DELFLAG) VALUES (@p0, @p1, @p2, 1, 0)", k, CompanyId, name)
        For Each t In tasks
            ' Splits "code|name|parent"; every task string needs all three fields, even with an
            ' empty parent, or f(2) is out of range.
            Dim f = t.Split("|"c)
            ids(f(0)) = Guid.NewGuid
            ' WITHCHILD is set when any task string names this code as its parent: with
            ' "1|Foundation|" and "1.1|Layout|1", Foundation gets true and Layout false. An empty
            ' parent is stored as DBNull, giving a top-level task.
            Execute("INSERT INTO tblProjectTasks (INDEXER, MASTER_ID, TaskCode, TaskName, TaskStartTime, TaskEndTime, TaskDuration, ParentTaskID, TaskPercentComplete, WITHCHILD) " &
                    "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, '2.00:00:00', @p6, 0, @p7)", ids(f(0)), k, f(0), f(1), day, day.AddDays(2),
                    If(f(2) = "", DBNull.Value, CObj(ids(f(2)))), tasks.Any(Function(x) x.Split("|"c)(2) = f(0)))
            day = day.AddDays(2)
        Next
        Return k
    End Function

    ''' <summary>
    ''' Finds a task's key by contract and name, for tests that attach lines or details to one task.
    ''' </summary>
    Private Shared Function TaskId(contract As Guid, name As String) As Guid
        Return CType(Scalar("SELECT INDEXER FROM tblProjectTasks WHERE MASTER_ID = @p0 AND TaskName = @p1", contract, name), Guid)
    End Function

    ' One material, one equipment and one labour line on the task, priced as budgeted with actuals.
    Private Shared Sub AddLines(suffix As String, master As Guid, task As Guid)
        ' suffix picks the table set, "" for a contract's lines and "Template" for a template's.
        ' The amounts match quantity times price: material budget 10 × 250 = 2500 and actual 4 ×
        ' 250 = 1000, equipment 2 × 8000 = 16000 and 1 × 8000 = 8000, labour 5 × 700 = 3500 and 2
        ' × 700 = 1400. The non-zero actual quantities let tests see copying reset them to 0.
        Execute("INSERT INTO tblProjectsDetails" & suffix & " (INDEXER, MASTER_ID, TYPE, ITEM_INDEXER, QUANTITY, UNITPRICE, AMOUNT, BQUANTITY, BUNITPRICE, BAMOUNT, AQUANTITY, AUNITPRICE, AAMOUNT, " &
                "DELFLAG, UNITMSR_INDEXER, SPLIT, BUNDLE, CONVERSION, TASK_REFERENCE) VALUES (NEWID(), @p0, 'Materials', @p1, 10, 250, 2500, 10, 250, 2500, 4, 250, 1000, 0, @p2, 0, 0, 1, @p3)", master, Cement, Bag, task)
        Execute("INSERT INTO tblProjectsDetailsEquipments" & suffix & " (INDEXER, MASTER_ID, TYPE, ITEM_INDEXER, UNITMEASURE, QUANTITY, UNITPRICE, AMOUNT, BQUANTITY, BUNITPRICE, BAMOUNT, AQUANTITY, AUNITPRICE, AAMOUNT, " &
                "DELFLAG, TASK_REFERENCE) VALUES (NEWID(), @p0, 'Equipments', 'B3000000-0000-0000-0000-000000000005', 'day', 2, 8000, 16000, 2, 8000, 16000, 1, 8000, 8000, 0, @p1)", master, task)
        Execute("INSERT INTO tblProjectsDetailsLabor" & suffix & " (INDEXER, MASTER_ID, DESCRIPTION, UNITMEASURE, QUANTITY, UNITPRICE, AMOUNT, BQUANTITY, BUNITPRICE, BAMOUNT, AQUANTITY, AUNITPRICE, AAMOUNT, " &
                "DELFLAG, TASK_REFERENCE) VALUES (NEWID(), @p0, 'Carpenter', 'day', 5, 700, 3500, 5, 700, 3500, 2, 700, 1400, 0, @p1)", master, task)
    End Sub

    ' The lines of the three sections whose MASTER_ID is given: section, TASK_REFERENCE, INDEXER, budget amount, actual quantity.
    Private Shared Function Lines(suffix As String, master As Guid) As List(Of Object())
        ' The section name doubles as the table infix, so "" reads tblProjectsDetails. Rows come
        ' back grouped as materials, equipment, labour, an order the section asserts rely on.
        Return {"", "Equipments", "Labor"}.SelectMany(Function(s) AppFixture.Query("SELECT TASK_REFERENCE, INDEXER, BAMOUNT, AQUANTITY FROM tblProjectsDetails" & s & suffix & " WHERE MASTER_ID = @p0", master).Rows.Cast(Of DataRow).
            Select(Function(r) New Object() {s, r(0), r(1), CDec(r(2)), CDec(r(3))})).ToList
    End Function

    ''' <summary>
    ''' Opens frmJobMaster, the form every test here drives.
    ''' </summary>
    Private Shared Function Pow() As frmJobMaster
        Return Open(Of frmJobMaster)()
    End Function

    Private Shared Function Grid(f As frmJobMaster) As DataGridView
        ' Pumps first, then digs the task grid out of the Gantt view: its first child is a
        ' SplitContainer whose left panel holds the DataGridView. Tests fetch it anew after key
        ' presses instead of reusing an older reference.
        Pump()
        Return CType(CType(f.UltraGanttView1.Controls(0), SplitContainer).Panel1.Controls(0), DataGridView)
    End Function

    ' The chart's tasks, depth first, each indented two spaces per level.
    Private Shared Function Tree(f As frmJobMaster) As List(Of String)
        Dim l As New List(Of String)
        ' Recursive walk over each task's subtasks, so children follow their parent with two more
        ' spaces of indent; a task two levels below a root gets four spaces.
        Dim walk As Action(Of TasksCollection, String) = Sub(ts, ind)
                                                             For Each t In ts
                                                                 l.Add(ind & t.Name)
                                                                 walk(t.Tasks, ind & "  ")
                                                             Next
                                                         End Sub
        walk(f.UltraCalendarInfo1.Tasks, "")
        ' Each call also checks that the grid shows the same names in the same order, indent
        ' aside, so the chart data and the grid cannot drift apart unnoticed.
        Assert.Equal(l.Select(Function(s) s.Trim), Grid(f).Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Name").Value)))
        Return l
    End Function

    ''' <summary>
    ''' Sets only the project lookup, without loading; the template tests use this to show that save
    ''' and load work from the selection alone.
    ''' </summary>
    Private Shared Sub Choose(f As frmJobMaster, contract As Object)
        f.cboProject.EditValue = contract
    End Sub

    Private Shared Function Load(f As frmJobMaster, contract As Object) As List(Of String)
        Choose(f, contract)
        ' The returned messages come from the button click only, not from choosing the contract.
        Return Click(f.cmdLoad)
    End Function

    Private Shared Function Click(b As DevExpress.XtraEditors.SimpleButton) As List(Of String)
        ' Clicks and pumps inside MessagesOf and returns the messages shown meanwhile; an empty
        ' list means the action raised none.
        Return AppFixture.MessagesOf(Sub()
                                         b.PerformClick()
                                         Pump()
                                     End Sub)
    End Function

    Private Shared Function RowOf(g As DataGridView, task As String) As Integer
        ' Single, so a name that is missing or repeated in the grid fails the test; an empty name
        ' is used to find a row just inserted.
        Return g.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("Name").Value) = task).Index
    End Function

    ' Types a value into the task's cell and leaves the cell, as the user does.
    Private Shared Sub Edit(g As DataGridView, task As String, column As String, value As String)
        Dim r = RowOf(g, task)
        g.CurrentCell = g(column, r)
        ' BeginEdit(True) must succeed, so a read-only cell fails here; the value is then typed
        ' into the editing control as a user would.
        Assert.True(g.BeginEdit(True))
        g.EditingControl.Text = value
        g.EndEdit()
        ' Moving to another cell commits the edit through the grid's normal leave path; Name moves
        ' to TaskCode and any other column moves to Name, so the target always differs from the
        ' edited column.
        g.CurrentCell = g(If(column = "Name", "TaskCode", "Name"), r)
    End Sub

    ' Puts the cursor on the task's name and presses a key the chart handles (Ins, Del, Alt+Shift+Right).
    Private Shared Sub Press(f As frmJobMaster, task As String, key As Keys)
        Dim g = Grid(f)
        g.CurrentCell = g("Name", RowOf(g, task))
        ' ProcessCmdKey is invoked by reflection with an empty Message and the key as key data, so
        ' the chart handles the shortcut without real keyboard input; callers refetch the grid
        ' afterwards.
        GetType(UltraGanttView).GetMethod("ProcessCmdKey", Flags).Invoke(f.UltraGanttView1, New Object() {New Message, key})
        Pump()
    End Sub

    ' Clicks the button and acts on the modal form of type T it opens (the first visible one that matches), then closes that form.
    Private Shared Function ClickModal(Of T As Form)(b As DevExpress.XtraEditors.SimpleButton, act As Action(Of T), Optional match As Func(Of T, Boolean) = Nothing) As List(Of String)
        ' A 50 ms timer polls while Click is held in the modal loop. When a matching visible form
        ' appears the timer stops and act runs on it. Any exception is kept in err instead of
        ' being thrown inside the tick, then rethrown with the original as inner once the click
        ' returns. The form is closed if act left it open, which ends the modal loop, and shown
        ' proves the form did appear.
        Dim err As Exception = Nothing, shown = False, tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim d = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible AndAlso (match Is Nothing OrElse match(x)))
                                If d Is Nothing Then Return
                                tm.Stop()
                                shown = True
                                Try
                                    act(d)
                                Catch ex As Exception
                                    err = ex
                                End Try
                                If d.Visible Then d.Close()
                            End Sub
        tm.Start()
        Dim m = Click(b)
        tm.Dispose()
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
        Assert.True(shown)
        Return m
    End Function

    ' Answers the "Enter Template Name" prompt with the given name.
    Private Shared Function SaveTemplate(f As frmJobMaster, name As String) As List(Of String)
        ' Matches plain forms by the title "Project Template", checks the prompt label, types the
        ' name into the single TextBox and presses OK; the messages returned are those shown by
        ' the save.
        Return ClickModal(Of Form)(f.cmdSaveTemplate, Sub(d)
                                                          Assert.Contains(d.Controls.OfType(Of Label), Function(l) l.Text = "Enter Template Name")
                                                          d.Controls.OfType(Of TextBox).Single.Text = name
                                                          d.Controls.OfType(Of Button).Single(Function(b) b.Text = "OK").PerformClick()
                                                      End Sub, Function(d) d.Text = "Project Template")
    End Function

    ''' <summary>
    ''' Seeds records that must stay hidden: another branch's contract, an inactive team and another
    ''' branch's team, set against an active team of this branch.
    ''' </summary>
    <Fact>
    Public Sub Open_OffersTheBranchContractsAndTeams_AndShowsAnEmptyChartWithTheCodedColumns()
        AddContract("T11 Open")
        Execute("INSERT INTO tblProjectsMaster (INDEXER, BRANCH_INDEXER, CONTRACTNAME, ACTIVE, DELFLAG) VALUES (NEWID(), @p0, 'T11 Elsewhere', 1, 0)", Guid.NewGuid)
        Execute("INSERT INTO tblProjectTeams (INDEXER, TEAM, BRANCH_INDEXER, ACTIVE) VALUES (NEWID(), 'T11 Crew', @p0, 1), (NEWID(), 'T11 Idle', @p0, 0), (NEWID(), 'T11 Abroad', @p1, 1)", CompanyId, Guid.NewGuid)
        AppFixture.Run(Sub()
                           Dim f As frmJobMaster = Nothing
                           Assert.Empty(AppFixture.MessagesOf(Sub() f = Pow()))
                           ' The lookup must list this branch's contracts, both the one seeded
                           ' here and an existing one, and none from another branch.
                           Dim contracts = CType(f.cboProject.Properties.DataSource, BindingSource).Cast(Of DataRowView).Select(Function(r) CStr(r("CONTRACTNAME"))).ToList
                           Assert.Contains("T11 Open", contracts)
                           Assert.Contains("Two-Storey Residence", contracts)
                           Assert.DoesNotContain("T11 Elsewhere", contracts)
                           ' The Resources value list holds only active teams of this branch, and
                           ' the grid's combo column must offer the same items in the same order
                           ' under the header "Assign To".
                           Dim teams = f.UltraGanttView1.GridSettings.ColumnSettings("Resources").ValueList.ValueListItems.Select(Function(v) v.DisplayText).ToList
                           Assert.Contains("Team A", teams)
                           Assert.Contains("T11 Crew", teams)
                           Assert.Empty(teams.Intersect({"T11 Idle", "T11 Abroad"}))
                           Dim g = Grid(f)
                           Assert.Equal(teams, CType(g.Columns("Resources"), DataGridViewComboBoxColumn).Items.Cast(Of String))
                           Assert.Equal("Assign To", g.Columns("Resources").HeaderText)
                           Assert.Equal(0, g.Rows.Count)
                           Assert.Empty(f.UltraCalendarInfo1.Tasks)
                           ' Columns are compared in DisplayIndex order, the order the user sees,
                           ' not the order of the Columns collection.
                           Assert.Equal({"TaskCode", "Name", "Resources", "PercentComplete", "Optimistic", "MostLikely", "Pessimistic", "CDay", "Use", "Net",
                                         "StartDateTime", "EndDateTime", "Duration", "DaysToStart", "Dependencies", "Constraint", "Deadline", "Milestone", "Notes"},
                                        g.Columns.Cast(Of DataGridViewColumn).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.Name))
                           ' RowNumber and ConstraintDateTime exist in the column settings but are
                           ' hidden.
                           For Each k In {"RowNumber", "ConstraintDateTime"}
                               Assert.Equal(DefaultableBoolean.False, f.UltraGanttView1.GridSettings.ColumnSettings(k).Visible)
                           Next
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub Load_ShowsTheContractTasksAsATree()
        ' Cure sits under Pour, which sits under Foundation, so Tree indents it four spaces.
        Dim house = AddContract("T11 House", "1|Foundation|", "1.1|Layout|1", "1.2|Pour|1", "1.2.1|Cure|1.2", "2|Walls|")
        Dim shed = AddContract("T11 Shed", "1|Roof|")
        AppFixture.Run(Sub()
                           Dim f = Pow()
                           Assert.Empty(Load(f, house))
                           Assert.Equal({"Foundation", "  Layout", "  Pour", "    Cure", "Walls"}, Tree(f))
                           ' Loading another contract replaces the chart instead of adding to it,
                           ' and loading with no contract clears it, both without a message.
                           Assert.Empty(Load(f, shed))
                           Assert.Equal({"Roof"}, Tree(f))
                           Assert.Empty(Load(f, Nothing))
                           Assert.Empty(Tree(f))
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub Save_StoresEditedAddedIndentedAndDeletedTasks_AndANewLoadShowsTheSameTree()
        Dim c = AddContract("T11 Edit", "1|Foundation|", "1.1|Layout|1", "1.2|Pour|1", "2|Walls|")
        AppFixture.Run(Sub()
                           Dim f = Pow()
                           ' Save with no contract loaded is refused with a message.
                           Assert.Equal({"Please select a valid project and try again"}, Click(f.cmdSave))
                           Load(f, c)
                           Dim g = Grid(f)
                           ' All edits run inside one MessagesOf, so none may show a message; the
                           ' rename comes first and later edits find the row by its new name.
                           Dim m = AppFixture.MessagesOf(Sub()
                                                             Edit(g, "Layout", "Name", "Setting Out")
                                                             Edit(g, "Setting Out", "StartDateTime", "2027-02-10")
                                                             Edit(g, "Setting Out", "Duration", "3")
                                                             Edit(g, "Setting Out", "PercentComplete", "40")
                                                             Edit(g, "Setting Out", "TaskCode", "1.1A")
                                                             ' Insert on Walls adds a nameless task, found with
                                                             ' an empty name and named Roof; Alt+Shift+Right then
                                                             ' indents Roof under Walls, the task above it.
                                                             Press(f, "Walls", Keys.Insert)
                                                             g = Grid(f)
                                                             Edit(g, "", "Name", "Roof")
                                                             Press(f, "Roof", Keys.Alt Or Keys.Shift Or Keys.Right)
                                                             g = Grid(f)
                                                             Edit(g, "Walls", "PercentComplete", "10")
                                                             ' Delete on Pour removes it, leaving Setting Out as
                                                             ' Foundation's only child.
                                                             Press(f, "Pour", Keys.Delete)
                                                         End Sub)
                           Assert.Empty(m)
                           Assert.Equal({"Foundation", "  Setting Out", "Walls", "  Roof"}, Tree(f))
                           Assert.Equal({"Successfully saved."}, Click(f.cmdSave))
                           f.Close()

                           Dim rows = AppFixture.Query("SELECT TaskName, TaskCode, TaskStartTime, TaskEndTime, TaskDuration, TaskPercentComplete, ParentTaskID, WITHCHILD, INDEXER FROM tblProjectTasks WHERE MASTER_ID = @p0", c).
                               Rows.Cast(Of DataRow).ToDictionary(Function(r) CStr(r(0)))
                           Assert.Equal({"Foundation", "Roof", "Setting Out", "Walls"}, rows.Keys.OrderBy(Function(k) k))
                           Dim so = rows("Setting Out")
                           ' A start date plus a duration of 3 gives an end date three days later
                           ' and a stored duration of "3.00:00:00"; PercentComplete 40 is stored
                           ' as 40.
                           Assert.Equal({"1.1A", "2027-02-10", "2027-02-13", "3.00:00:00"}, {so(1), CDate(so(2)).ToString("yyyy-MM-dd"), CDate(so(3)).ToString("yyyy-MM-dd"), so(4)})
                           Assert.Equal(40.0, CDbl(so(5)))
                           ' Parent links are checked by key: Setting Out stays under Foundation
                           ' and Roof now hangs under Walls.
                           Assert.Equal(rows("Foundation")(8), so(6))
                           Assert.Equal(rows("Walls")(8), rows("Roof")(6))
                           ' WITHCHILD is recomputed on save: Walls gained a child, while Roof and
                           ' Setting Out have none.
                           Assert.True(CBool(rows("Walls")(7)))
                           Assert.False(CBool(rows("Roof")(7)))
                           Assert.False(CBool(rows("Setting Out")(7)))

                           ' A fresh form and load must rebuild the same tree; row 1 is Setting
                           ' Out, whose edited values show as strings.
                           f = Pow()
                           Load(f, c)
                           Assert.Equal({"Foundation", "  Setting Out", "Walls", "  Roof"}, Tree(f))
                           Dim shown = Grid(f).Rows(1).Cells
                           Assert.Equal({"1.1A", "40", "3"}, {shown("TaskCode").Value, shown("PercentComplete").Value, shown("Duration").Value})
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub Delete_RemovesAllTheContractTasksAfterYes_AndNewEmptiesTheChart()
        Dim c = AddContract("T11 Delete", "1|Demolish|", "1.1|Haul|1")
        Dim keep = AddContract("T11 Keep", "1|Paint|")
        ' A details row tied to Haul lets the test check that delete also clears
        ' tblProjectTasksDetails for the contract.
        Execute("INSERT INTO tblProjectTasksDetails (MASTER_ID, PROJECT_INDEXER) VALUES (@p0, @p1)", TaskId(c, "Haul"), c)
        AppFixture.Run(Sub()
                           Dim f = Pow()
                           Load(f, c)
                           ' With No queued, the confirmation shows but nothing is removed from
                           ' the chart or the table.
                           AppFixture.Answers.Enqueue(DialogResult.No)
                           Assert.Equal({"Are you sure you want to delete?"}, Click(f.cmdDelete))
                           Assert.Equal({"Demolish", "  Haul"}, Tree(f))
                           Assert.Equal(2, CInt(Scalar("SELECT COUNT(*) FROM tblProjectTasks WHERE MASTER_ID = @p0", c)))
                           ' With no answer queued, the second delete goes ahead, showing both the
                           ' confirmation and the success message, and empties the chart.
                           Assert.Equal({"Are you sure you want to delete?", "Successfully deleted"}, Click(f.cmdDelete))
                           Assert.Empty(Tree(f))
                           Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tblProjectTasks WHERE MASTER_ID = @p0", c)))
                           Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tblProjectTasksDetails WHERE PROJECT_INDEXER = @p0", c)))
                           Load(f, keep)
                           Assert.Equal({"Paint"}, Tree(f))
                           ' New clears the chart of the loaded contract without a message and
                           ' leaves its stored task in place.
                           Assert.Empty(Click(f.cmdNew))
                           Assert.Empty(Tree(f))
                           Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM tblProjectTasks WHERE MASTER_ID = @p0", keep)))
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub Print_PreviewsTheTaskListUnderTheContractName()
        Dim c = AddContract("T11 Print", "1|Framing|", "1.1|Studs|1")
        AppFixture.Run(Sub()
                           Dim f = Pow()
                           Load(f, c)
                           Dim pages = 0, lines As List(Of String()) = Nothing
                           ' The preview must show the form's own print document, with a header of
                           ' the contract name over " Gantt View", each followed by CRLF.
                           Assert.Empty(ClickModal(Of Printing.UltraPrintPreviewDialog)(f.cmdPrint, Sub(d)
                                                                                                        Assert.Same(f.UltraGanttViewPrintDocument1, d.Document)
                                                                                                        Assert.Equal("T11 Print" & vbCrLf & " Gantt View" & vbCrLf, f.UltraGanttViewPrintDocument1.Header.TextCenter)
                                                                                                        ' Pages are counted as PictureBoxes in the preview's
                                                                                                        ' FlowLayoutPanel; two tasks fit on one page.
                                                                                                        pages = d.Controls.OfType(Of FlowLayoutPanel).Single.Controls.OfType(Of PictureBox).Count
                                                                                                        ' PrintLines is read by reflection while the dialog
                                                                                                        ' is open; its first line holds the column headers.
                                                                                                        lines = CType(GetType(UltraGanttView).GetMethod("PrintLines", Flags).Invoke(f.UltraGanttView1, Nothing), List(Of String()))
                                                                                                    End Sub))
                           Assert.Equal(1, pages)
                           Dim name = Array.IndexOf(lines(0), "Job Name")
                           ' The printed Job Name column indents a child by four spaces, not the
                           ' two that Tree uses.
                           Assert.Equal({"Framing", "    Studs"}, lines.Skip(1).Select(Function(l) l(name)))
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsTemplate_ChecksTheName_AndCopiesTheTasksWithTheirLines()
        Dim c = AddContract("T11 Template Source", "1|Frame|", "1.1|Posts|1")
        AddLines("", c, TaskId(c, "Posts"))
        ' Counts a table's total rows, to show that a refused save writes nothing.
        Dim count = Function(t As String) CInt(Scalar("SELECT COUNT(*) FROM " & t))
        AppFixture.Run(Sub()
                           Dim f = Pow()
                           ' The contract is only chosen, not loaded, so the template is built
                           ' from the stored contract.
                           Choose(f, c)
                           ' An empty name is refused before anything is written.
                           Assert.Equal({"Please input a valid template name"}, SaveTemplate(f, ""))
                           Dim source = Lines("", c)
                           For Each name In {"T11 Frame A", "T11 Frame B"}
                               Assert.Equal({"Successfully saved"}, SaveTemplate(f, name))
                               ' The template is found by name within this branch; two names saved
                               ' from one contract give two separate copies.
                               Dim tpl = CType(Scalar("SELECT INDEXER FROM tblProjectTemplates WHERE TEMPLATENAME = @p0 AND BRANCH_INDEXER = @p1", name, CompanyId), Guid)
                               Dim tasks = AppFixture.Query("SELECT TaskName, INDEXER FROM tblProjectTasksTemplate WHERE MASTER_ID = @p0", tpl).Rows.Cast(Of DataRow).ToDictionary(Function(r) CStr(r(0)), Function(r) r(1))
                               Assert.Equal({"Frame", "Posts"}, tasks.Keys.OrderBy(Function(k) k))
                               Dim copies = Lines("Template", tpl)
                               Assert.Equal(3, copies.Count)
                               ' Each copied line must point at the copied Posts task, carry a new
                               ' INDEXER, keep its section's budget amount and have its actual
                               ' quantity reset, so the 4 material units become 0.
                               For Each l In copies
                                   Assert.Equal(tasks("Posts"), l(1))
                                   Assert.DoesNotContain(source, Function(s) s(2).Equals(l(2)))
                                   Assert.Equal(source.Single(Function(s) s(0).Equals(l(0)))(3), l(3))
                                   Assert.Equal(0D, CDec(l(4)))
                               Next
                           Next
                           Dim before = {count("tblProjectTemplates"), count("tblProjectTasksTemplate"), count("tblProjectsDetailsTemplate")}
                           ' A repeated name is refused, and the counts of templates, template
                           ' tasks and template lines stay as they were.
                           Assert.Equal({"Cannot continue, template already exists."}, SaveTemplate(f, "T11 Frame A"))
                           Assert.Equal(before, {count("tblProjectTemplates"), count("tblProjectTasksTemplate"), count("tblProjectsDetailsTemplate")})
                           f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub LoadTemplate_FiltersTheLookup_RefusesAContractWithTasks_AndOtherwiseSavesTheTemplateTasksAndLines()
        ' Of the three templates seeded for this branch, only T11 Kit is given tasks, Mobilize and
        ' Demobilize in SEQNO order, and Mobilize carries the three lines.
        Dim tpl = Guid.NewGuid, mob = Guid.NewGuid, demob = Guid.NewGuid
        Execute("INSERT INTO tblProjectTemplates (INDEXER, TEMPLATENAME, BRANCH_INDEXER) VALUES (@p0, 'T11 Kit', @p1), (NEWID(), 'T11 Other Kit', @p1), (NEWID(), 'T11 Spare', @p1)", tpl, CompanyId)
        Execute("INSERT INTO tblProjectTasksTemplate (INDEXER, MASTER_ID, TaskCode, TaskName, TaskStartTime, TaskEndTime, TaskDuration, TaskPercentComplete, SEQNO, WITHCHILD) VALUES " &
                "(@p0, @p2, 'M', 'Mobilize', '2027-03-01T00:00:00', '2027-03-03T00:00:00', '2.00:00:00', 0, 1, 0), (@p1, @p2, 'D', 'Demobilize', '2027-03-03T00:00:00', '2027-03-04T00:00:00', '1.00:00:00', 0, 2, 0)", mob, demob, tpl)
        AddLines("Template", tpl, mob)
        Dim busy = AddContract("T11 Busy", "1|Existing|")
        ' Builds the lookup action for a filter text: T11 Spare is listed before filtering, the
        ' filter leaves only the two Kit templates among T11 names, and T11 Kit is focused by its
        ' index in the filtered view before Select.
        Dim pick = Function(filter As String) As Action(Of frmLookup)
                       Return Sub(d)
                                  Dim names = Function() CType(d.GridView1.DataSource, DataView).Cast(Of DataRowView).Select(Function(r) CStr(r("TEMPLATENAME"))).ToList
                                  Assert.Contains("T11 Spare", names())
                                  d.txtProjectTemplate.Text = filter
                                  Assert.Equal({"T11 Kit", "T11 Other Kit"}, names().Where(Function(n) n.StartsWith("T11")))
                                  d.GridView1.FocusedRowHandle = names().IndexOf("T11 Kit")
                                  d.cmdSelect.PerformClick()
                              End Sub
                   End Function
        AppFixture.Run(Sub()
                           Dim f = Pow()
                           Load(f, busy)
                           ' A contract that already has tasks is refused with a message, and its
                           ' task stays, both in the chart and in the table.
                           Assert.Equal({"Cannot continue, project has items already."}, ClickModal(f.cmdLoadTemplate, pick("Kit")))
                           Assert.Equal({"Existing"}, Tree(f))
                           Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM tblProjectTasks WHERE MASTER_ID = @p0", busy)))
                           f.Close()
                           ' The template is applied once to a contract that is only chosen and
                           ' once to a loaded one, each time a new empty contract.
                           For Each pressLoad In {False, True}
                               Dim c = AddContract("T11 Fresh " & pressLoad)
                               f = Pow()
                               If pressLoad Then Load(f, c) Else Choose(f, c)
                               ' The lower-case "kit" must still list both Kit templates, so the
                               ' filter ignores case.
                               Assert.Equal({"Successfully saved."}, ClickModal(f.cmdLoadTemplate, pick("kit")))
                               Assert.Equal({"Mobilize", "Demobilize"}, Tree(f))
                               f.Close()
                               ' Copied tasks keep their names, codes, durations and SEQNO order
                               ' but get new keys.
                               Dim tasks = AppFixture.Query("SELECT TaskName, INDEXER, TaskCode, TaskDuration FROM tblProjectTasks WHERE MASTER_ID = @p0 ORDER BY SEQNO", c).Rows.Cast(Of DataRow).ToList
                               Assert.Equal({"Mobilize", "Demobilize"}, tasks.Select(Function(r) r(0)))
                               Assert.Equal({"M", "2.00:00:00"}, {tasks(0)(2), tasks(0)(3)})
                               Assert.Empty(tasks.Select(Function(r) r(1)).Intersect({CObj(mob), demob}))
                               Dim copies = Lines("", c)
                               Assert.Equal({"", "Equipments", "Labor"}, copies.Select(Function(l) l(0)))
                               ' Lines come back in section order with the budget amounts 2500,
                               ' 16000 and 3500 from AddLines, all tied to the new Mobilize key
                               ' with actual quantity 0.
                               Assert.Equal({2500D, 16000D, 3500D}, copies.Select(Function(l) CDec(l(3))))
                               Assert.All(copies, Sub(l)
                                                      Assert.Equal(tasks(0)(1), l(1))
                                                      Assert.Equal(0D, CDec(l(4)))
                                                  End Sub)
                               ' A fresh load shows the same tasks, so the template reached the
                               ' database and not just the chart.
                               f = Pow()
                               Load(f, c)
                               Assert.Equal({"Mobilize", "Demobilize"}, Tree(f))
                               f.Close()
                           Next
                       End Sub)
    End Sub

    <Fact>
    Public Sub Options_AppendsTheNamedProjectTasks_AndCloseClosesTheForm()
        Dim c = AddContract("T11 Options", "1|Survey|")
        AppFixture.Run(Sub()
                           Dim f = Pow()
                           Load(f, c)
                           ' SimpleButton1 adds two top-level tasks, each with two children, after
                           ' the loaded Survey task, without a message.
                           Assert.Empty(Click(f.SimpleButton1))
                           Assert.Equal({"Survey", "Site Works", "  Excavation", "  Backfill", "Structure", "  Footings", "  Columns"}, Tree(f))
                           ' A second click adds no task twice.
                           Assert.Empty(Click(f.SimpleButton1))
                           Assert.Equal({"Survey", "Site Works", "  Excavation", "  Backfill", "Structure", "  Footings", "  Columns"}, Tree(f))
                           ' Close must dispose the form and remove it from Application.OpenForms.
                           Assert.Empty(Click(f.cmdClose))
                           Assert.True(f.IsDisposed)
                           Assert.DoesNotContain(f, Application.OpenForms.Cast(Of Form))
                       End Sub)
    End Sub
End Class
