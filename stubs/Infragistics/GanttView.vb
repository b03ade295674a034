' Stand-in for Infragistics UltraWinGanttView: an editable tree grid of a calendar's tasks beside a bar chart, with its settings, events and print document.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinSchedule

Namespace Infragistics.Win.UltraWinGanttView
    <Flags> Public Enum DisplayAreas
        Grid = 1
        Chart = 2
    End Enum

    Public Class TaskFieldInfo
        Public Property Task As Task
    End Class

    Public Class ActiveTaskChangedEventArgs
        Inherits EventArgs
        Public Property ActiveTask As Task
    End Class

    Public Class ActiveTaskChangingEventArgs
        Inherits EventArgs
        Public Property NewActiveTask As Task
    End Class

    Public Class CellActivatingEventArgs
        Inherits EventArgs
        Public Property TaskFieldInfo As TaskFieldInfo
    End Class

    Public Class CellActivatedEventArgs
        Inherits CellActivatingEventArgs
    End Class

    Public Class CellDeactivatingEventArgs
        Inherits CellActivatingEventArgs
    End Class

    Public Class TaskDeletingEventArgs
        Inherits CancelEventArgs
        Public Property Task As Task
    End Class

    Public Class GanttColumnSettings
        Public Property VisiblePosition As Integer = -1
        Public Property Visible As DefaultableBoolean
        Public Property Text As String
        Public Property Width As Integer
        Public Property ValueList As ValueList
    End Class

    ' Settings by column key: the built-in field names and the calendar's custom column keys.
    Public Class GanttColumnSettingsCollection
        Private ReadOnly _owner As UltraGanttView
        Private ReadOnly _items As New Dictionary(Of String, GanttColumnSettings)(StringComparer.OrdinalIgnoreCase)
        Friend Sub New(owner As UltraGanttView)
            _owner = owner
        End Sub
        Default Public ReadOnly Property Item(key As String) As GanttColumnSettings
            Get
                Return GetValue(key)
            End Get
        End Property
        ''' <summary>
        ''' Reading settings through the indexer or GetValue schedules a rebuild. A settings object
        ''' that is kept and changed after that rebuild has run is therefore not shown until
        ''' something else requests one, whereas Infragistics applies column setting changes to the
        ''' grid as they are made.
        ''' </summary>
        Public Function GetValue(key As String) As GanttColumnSettings
            _owner.RequestRefresh()
            Return Peek(key)
        End Function
        Friend Function Peek(key As String) As GanttColumnSettings
            If Not _items.ContainsKey(key) Then _items(key) = New GanttColumnSettings
            Return _items(key)
        End Function
    End Class

    Public Class GanttGridSettings
        Public ReadOnly Property ColumnSettings As GanttColumnSettingsCollection
        Public Property RowSelectorHeaderStyle As UltraWinGrid.RowSelectorHeaderStyle
        Public Property [ReadOnly] As DefaultableBoolean
        Friend Sub New(owner As UltraGanttView)
            ColumnSettings = New GanttColumnSettingsCollection(owner)
        End Sub
    End Class

    Public Class GanttTaskSettings
        Public Property [ReadOnly] As DefaultableBoolean
    End Class

    Public Class UltraGanttView
        Inherits UserControl
        Implements ISupportInitialize
        Private Shared ReadOnly BuiltIn As String() = {"RowNumber", "Name", "StartDateTime", "EndDateTime", "Duration", "Resources",
            "Dependencies", "Constraint", "ConstraintDateTime", "Deadline", "Milestone", "Notes", "PercentComplete"}
        Private ReadOnly _grid As New DataGridView, _chart As New Canvas, _split As New SplitContainer
        Private ReadOnly _rows As New List(Of Task), _depth As New List(Of Integer)
        Private _info As UltraCalendarInfo, _active As Task, _areas As DisplayAreas = DisplayAreas.Grid Or DisplayAreas.Chart
        Private _updating, _pending, _busy As Boolean, _colSig, _editText As String
        Public ReadOnly Property GridSettings As GanttGridSettings
        Public ReadOnly Property TaskSettings As New GanttTaskSettings
        ''' <summary>
        ''' Project is stored but never read, so the rows always come from CalendarInfo.Tasks, while
        ''' Infragistics shows the tasks of the assigned project.
        ''' </summary>
        Public Property Project As Project
        Public Property VerticalSplitterMinimumResizeWidth As Integer
        Public Event ActiveTaskChanged As EventHandler(Of ActiveTaskChangedEventArgs)
        Public Event ActiveTaskChanging As EventHandler(Of ActiveTaskChangingEventArgs)
        Public Event CellActivating As EventHandler(Of CellActivatingEventArgs)
        Public Event CellActivated As EventHandler(Of CellActivatedEventArgs)
        ' Raised as the user leaves a cell, after an edited value has been put on the task.
        Public Event CellDeactivating As EventHandler(Of CellDeactivatingEventArgs)
        Public Event TaskDeleting As EventHandler(Of TaskDeletingEventArgs)

        Private Class Canvas
            Inherits Control
            Public Sub New()
                DoubleBuffered = True
                ResizeRedraw = True
                BackColor = Color.White
            End Sub
        End Class

        Public Sub New()
            GridSettings = New GanttGridSettings(Me)
            With _grid
                .Dock = DockStyle.Fill
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToResizeRows = False
                .RowHeadersWidth = 24
                .BackgroundColor = Color.White
                .EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
                .ContextMenuStrip = New ContextMenuStrip
                .ContextMenuStrip.Items.Add("Add Task (Ins)", Nothing, Sub() AddTask())
                .ContextMenuStrip.Items.Add("Indent (Alt+Shift+Right)", Nothing, Sub() Indent(1))
                .ContextMenuStrip.Items.Add("Outdent (Alt+Shift+Left)", Nothing, Sub() Indent(-1))
                .ContextMenuStrip.Items.Add("Delete Task (Del)", Nothing, Sub() DeleteTask())
                AddHandler .ContextMenuStrip.Opening, Sub(s, e) e.Cancel = IsReadOnly
            End With
            _chart.Dock = DockStyle.Fill
            _split.Dock = DockStyle.Fill
            _split.Size = New Size(1000, 400)
            _split.SplitterDistance = 600
            _split.Panel1.Controls.Add(_grid)
            _split.Panel2.Controls.Add(_chart)
            Controls.Add(_split)
            AddHandler _grid.CellEnter, AddressOf GridCellEnter
            AddHandler _grid.CellBeginEdit, Sub(s, e) _editText = CStr(_grid(e.ColumnIndex, e.RowIndex).Value)
            AddHandler _grid.CellValidating, AddressOf GridCellValidating
            AddHandler _grid.CellValidated, AddressOf GridCellValidated
            AddHandler _grid.CellLeave, AddressOf GridCellValidated ' mono raises CellValidated only after an edit
            AddHandler _grid.CellEndEdit, Sub(s, e) FillRow(e.RowIndex)
            AddHandler _grid.EditingControlShowing, Sub(s, e) If TypeOf e.Control Is ComboBox Then CType(e.Control, ComboBox).DropDownStyle = ComboBoxStyle.DropDown
            AddHandler _grid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler _grid.CellMouseDown, Sub(s, e) If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then _grid.CurrentCell = _grid(e.ColumnIndex, e.RowIndex)
            AddHandler _grid.Click, Sub(s, e) OnClick(e)
            AddHandler _grid.Scroll, Sub(s, e) _chart.Invalidate()
            AddHandler _chart.Paint, AddressOf PaintChart
        End Sub

        Public Property CalendarInfo As UltraCalendarInfo
            Get
                Return _info
            End Get
            Set(value As UltraCalendarInfo)
                If _info IsNot Nothing Then RemoveHandler _info.Changed, AddressOf InfoChanged
                _info = value
                If _info IsNot Nothing Then AddHandler _info.Changed, AddressOf InfoChanged
                RequestRefresh()
            End Set
        End Property

        Public Property DisplayAreas As DisplayAreas
            Get
                Return _areas
            End Get
            Set(value As DisplayAreas)
                _areas = value
                RequestRefresh()
            End Set
        End Property

        Public Property ActiveTask As Task
            Get
                Flush()
                Return _active
            End Get
            Set(value As Task)
                Flush()
                Dim i = _rows.IndexOf(value)
                If i >= 0 Then _grid.CurrentCell = _grid(If(_grid.CurrentCell?.ColumnIndex, 0), i)
            End Set
        End Property

        Private ReadOnly Property IsReadOnly As Boolean
            Get
                Return GridSettings.ReadOnly = DefaultableBoolean.True OrElse TaskSettings.ReadOnly = DefaultableBoolean.True
            End Get
        End Property

        Public Sub BeginUpdate() Implements ISupportInitialize.BeginInit
            _updating = True
        End Sub

        Public Sub EndUpdate() Implements ISupportInitialize.EndInit
            _updating = False
            _pending = False
            RequestRefresh()
        End Sub

        Private Sub InfoChanged(sender As Object, e As EventArgs)
            If Not _busy Then RequestRefresh()
        End Sub

        ' Changes are gathered and shown once the form's message loop runs again (or when ActiveTask is read).
        Friend Sub RequestRefresh()
            If _pending Then Return
            _pending = True
            If IsHandleCreated AndAlso Not _updating Then BeginInvoke(New MethodInvoker(AddressOf Flush))
        End Sub

        Private Sub Flush()
            If _pending AndAlso Not _updating Then RefreshTasks()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If _pending Then BeginInvoke(New MethodInvoker(AddressOf Flush))
        End Sub

        Private Function S(key As String) As GanttColumnSettings
            Return GridSettings.ColumnSettings.Peek(key)
        End Function

        Private Function VisibleColumns() As List(Of String)
            Dim keys = BuiltIn.Concat(If(_info Is Nothing, Enumerable.Empty(Of String), _info.CustomTaskColumns.Select(Function(c) c.Key))).ToList
            Return keys.Where(Function(k) S(k).Visible <> DefaultableBoolean.False).OrderBy(Function(k) If(S(k).VisiblePosition < 0, 1000, S(k).VisiblePosition)).ToList
        End Function

        Private Function Caption(key As String) As String
            If Not String.IsNullOrEmpty(S(key).Text) Then Return S(key).Text
            Select Case key
                Case "StartDateTime" : Return "Start"
                Case "EndDateTime" : Return "End"
                Case "ConstraintDateTime" : Return "Constraint Date"
                Case "PercentComplete" : Return "% Complete"
                Case "RowNumber" : Return "#"
            End Select
            Return key
        End Function

        Private Sub Flatten(tasks As IEnumerable(Of Task), depth As Integer)
            For Each t In tasks
                _rows.Add(t)
                _depth.Add(depth)
                Flatten(t.Tasks, depth + 1)
            Next
        End Sub

        Private Sub RefreshTasks()
            _pending = False
            Dim keep = _active, col = If(_grid.CurrentCell?.ColumnIndex, 0)
            _busy = True
            Try
                _grid.ReadOnly = IsReadOnly
                ' Only the Chart flag is checked, so the grid stays shown when Grid is cleared; in
                ' Infragistics, DisplayAreas hides whichever of the grid and the chart it leaves
                ' out.
                _split.Panel2Collapsed = (_areas And DisplayAreas.Chart) = 0
                Dim cols = VisibleColumns()
                Dim sig = String.Join(";", cols.Select(Function(k) k & "|" & Caption(k) & "|" & S(k).Width & "|" & If(S(k).ValueList?.ValueListItems.Count, -1)))
                _grid.CurrentCell = Nothing
                _grid.Rows.Clear()
                If sig <> _colSig Then
                    _colSig = sig
                    _grid.Columns.Clear()
                    For Each k In cols
                        Dim c As DataGridViewColumn, vl = S(k).ValueList
                        If vl Is Nothing Then
                            c = New DataGridViewTextBoxColumn
                        Else
                            c = New DataGridViewComboBoxColumn
                            CType(c, DataGridViewComboBoxColumn).Items.AddRange(vl.ValueListItems.Select(Function(v) v.DisplayText).ToArray)
                        End If
                        c.Name = k
                        c.HeaderText = Caption(k)
                        c.Width = If(S(k).Width > 0, S(k).Width, If(k = "Name", 200, If(k = "RowNumber", 40, 90)))
                        c.SortMode = DataGridViewColumnSortMode.NotSortable
                        c.ReadOnly = k = "RowNumber"
                        _grid.Columns.Add(c)
                    Next
                End If
                _rows.Clear()
                _depth.Clear()
                If _info IsNot Nothing Then Flatten(_info.Tasks, 0)
                If _rows.Count > 0 AndAlso _grid.Columns.Count > 0 Then _grid.Rows.Add(_rows.Count)
                For i = 0 To _grid.Rows.Count - 1
                    FillRow(i)
                Next
                Dim r = _rows.IndexOf(keep)
                If r >= 0 AndAlso col < _grid.Columns.Count Then _grid.CurrentCell = _grid(col, r)
            Finally
                _busy = False
            End Try
            _chart.Invalidate()
            SetActive(CurrentTask)
        End Sub

        Private Sub FillRow(i As Integer)
            If i < 0 OrElse i >= _rows.Count Then Return
            Dim t = _rows(i)
            For Each c As DataGridViewColumn In _grid.Columns
                Dim cell = _grid(c.Index, i), v = CellText(t, c.Name, i)
                If TypeOf cell Is DataGridViewComboBoxCell AndAlso Not CType(cell, DataGridViewComboBoxCell).Items.Contains(v) Then CType(cell, DataGridViewComboBoxCell).Items.Add(v)
                cell.Value = v
                If c.Name = "Name" Then
                    cell.Style.Padding = New Padding(_depth(i) * 16, 0, 0, 0)
                    If t.Tasks.Count > 0 Then cell.Style.Font = New Font(_grid.Font, FontStyle.Bold)
                End If
            Next
        End Sub

        Private Function CellText(t As Task, key As String, i As Integer) As String
            Select Case key
                Case "RowNumber" : Return (i + 1).ToString
                Case "Name" : Return t.Name
                Case "StartDateTime" : Return DateText(t.StartDateTime)
                Case "EndDateTime" : Return DateText(t.EndDateTime)
                Case "Duration" : Return t.Duration.TotalDays.ToString("0.##")
                Case "PercentComplete" : Return t.PercentComplete.ToString("0.##")
            End Select
            ' Any key other than the six cases above is read as a custom property, and Apply
            ' writes it the same way. This includes built-in fields such as Resources,
            ' Dependencies, Deadline, Milestone and Notes, which Infragistics shows from the
            ' task's own properties.
            Dim v = t.GetCustomProperty(key)
            Return If(v Is Nothing, "", v.ToString)
        End Function

        Private Shared Function DateText(d As Date) As String
            Return d.ToString(If(d.TimeOfDay = TimeSpan.Zero, "d", "g"))
        End Function

        ' A value that does not parse is dropped; the cell then shows the task's value again.
        Private Sub Apply(t As Task, key As String, text As String)
            Try
                Select Case key
                    Case "Name" : t.Name = text
                    Case "StartDateTime" : t.StartDateTime = Date.Parse(text)
                    Case "EndDateTime" : t.EndDateTime = Date.Parse(text)
                    Case "Duration" : t.Duration = TimeSpan.FromDays(Double.Parse(text))
                    Case "PercentComplete" : t.PercentComplete = Math.Max(0, Math.Min(100, Single.Parse(text)))
                    Case Else
                        Dim c = If(_info.CustomTaskColumns.Contains(key), _info.CustomTaskColumns(key), Nothing)
                        t.SetCustomProperty(key, If(c Is Nothing, text, If(text = "", c.DefaultValue, Convert.ChangeType(text, c.DataType))))
                End Select
            Catch ex As FormatException
            Catch ex As OverflowException
            Catch ex As InvalidCastException
            End Try
        End Sub

        Private ReadOnly Property CurrentTask As Task
            Get
                Dim c = _grid.CurrentCell
                Return If(c Is Nothing OrElse c.RowIndex >= _rows.Count OrElse c.RowIndex < 0, Nothing, _rows(c.RowIndex))
            End Get
        End Property

        Private Function FieldArgs(Of T As {CellActivatingEventArgs, New})(row As Integer) As T
            Return New T With {.TaskFieldInfo = New TaskFieldInfo With {.Task = _rows(row)}}
        End Function

        Private Sub SetActive(t As Task)
            If t Is _active Then Return
            RaiseEvent ActiveTaskChanging(Me, New ActiveTaskChangingEventArgs With {.NewActiveTask = t})
            _active = t
            If t IsNot Nothing Then RaiseEvent ActiveTaskChanged(Me, New ActiveTaskChangedEventArgs With {.ActiveTask = t})
        End Sub

        Private Sub GridCellEnter(sender As Object, e As DataGridViewCellEventArgs)
            If _busy OrElse e.RowIndex >= _rows.Count Then Return
            SetActive(_rows(e.RowIndex))
            RaiseEvent CellActivating(Me, FieldArgs(Of CellActivatingEventArgs)(e.RowIndex))
            RaiseEvent CellActivated(Me, FieldArgs(Of CellActivatedEventArgs)(e.RowIndex))
        End Sub

        Private Sub GridCellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs)
            If _busy OrElse e.RowIndex >= _rows.Count OrElse Not _grid.IsCurrentCellInEditMode Then Return
            Dim text = CStr(e.FormattedValue), cell = TryCast(_grid(e.ColumnIndex, e.RowIndex), DataGridViewComboBoxCell)
            If cell IsNot Nothing AndAlso Not cell.Items.Contains(text) Then cell.Items.Add(text)
            If text = _editText Then Return
            _busy = True
            Apply(_rows(e.RowIndex), _grid.Columns(e.ColumnIndex).Name, text)
            _busy = False
            _chart.Invalidate()
        End Sub

        Private Sub GridCellValidated(sender As Object, e As DataGridViewCellEventArgs)
            If Not _busy AndAlso e.RowIndex < _rows.Count Then RaiseEvent CellDeactivating(Me, FieldArgs(Of CellDeactivatingEventArgs)(e.RowIndex))
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            If Not _grid.IsCurrentCellInEditMode Then
                Select Case keyData
                    Case Keys.Insert : AddTask() : Return True
                    Case Keys.Delete : DeleteTask() : Return True
                    Case Keys.Alt Or Keys.Shift Or Keys.Right : Indent(1) : Return True
                    Case Keys.Alt Or Keys.Shift Or Keys.Left : Indent(-1) : Return True
                End Select
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Private Function Siblings(t As Task) As TasksCollection
            Return If(t.Parent Is Nothing, _info.Tasks, t.Parent.Tasks)
        End Function

        Private Sub Reselect(t As Task)
            RefreshTasks()
            ActiveTask = t
        End Sub

        ' Adds a task after the active one, under the same parent; in a bound chart as a new row of the table.
        Private Sub AddTask()
            If IsReadOnly OrElse _info Is Nothing Then Return
            _grid.EndEdit()
            Dim cur = _active, t As New Task
            If cur IsNot Nothing Then t._start = cur.StartDateTime
            If _info.DataBindingsForTasks.Table IsNot Nothing Then
                t._parent = cur?.Parent
                _info.DataBindingsForTasks.AddRow(t, cur)
            Else
                Dim sib = If(cur Is Nothing, _info.Tasks, Siblings(cur))
                sib.Insert(If(cur Is Nothing, sib.Count, sib.IndexOf(cur) + 1), t)
            End If
            Reselect(t)
        End Sub

        ' Indent makes the active task the last child of the sibling above it; outdent moves it after its parent.
        Private Sub Indent(delta As Integer)
            Dim t = _active
            If IsReadOnly OrElse t Is Nothing Then Return
            _grid.EndEdit()
            Dim sib = Siblings(t), i = sib.IndexOf(t), np As Task
            If delta > 0 AndAlso i > 0 Then
                np = sib(i - 1)
            ElseIf delta < 0 AndAlso t.Parent IsNot Nothing Then
                np = t.Parent.Parent
            Else
                Return
            End If
            Dim op = t.Parent, dest = If(np Is Nothing, _info.Tasks, np.Tasks)
            sib.Remove(t)
            dest.Insert(If(delta > 0, dest.Count, dest.IndexOf(op) + 1), t)
            _info.DataBindingsForTasks.Write(t)
            Reselect(t)
        End Sub

        ' Deletes the active task and its children, each after TaskDeleting; a bound task's row is deleted.
        Private Sub DeleteTask()
            Dim t = _active
            If IsReadOnly OrElse t Is Nothing Then Return
            _grid.EndEdit()
            If Remove(t) Then RefreshTasks()
        End Sub

        Private Function Remove(t As Task) As Boolean
            Dim e As New TaskDeletingEventArgs With {.Task = t}
            RaiseEvent TaskDeleting(Me, e)
            If e.Cancel Then Return False
            For Each c In t.Tasks.ToList
                Remove(c)
            Next
            If t.Row IsNot Nothing Then t.Row.Delete() Else Siblings(t).Remove(t)
            Return True
        End Function

        ''' <summary>
        ''' The chart fits the whole date range into the canvas width and draws only bars: a thin
        ''' black bar for a parent task, a bar with a progress band otherwise. Infragistics's chart
        ''' scrolls along a configurable timescale and also draws milestone markers and dependency
        ''' links.
        ''' </summary>
        Private Sub PaintChart(sender As Object, e As PaintEventArgs)
            If _rows.Count = 0 Then Return
            Dim g = e.Graphics, t0 = _rows.Min(Function(t) t.StartDateTime).Date, t1 = _rows.Max(Function(t) t.EndDateTime)
            Dim days = Math.Max(1, Math.Ceiling((t1 - t0).TotalDays)) + 1, px = CSng(Math.Max(2, (_chart.Width - 10) / days))
            Dim hh = _grid.ColumnHeadersHeight, stepDays = Math.Max(1, CInt(Math.Ceiling(50 / px)))
            For d = 0 To CInt(days) Step stepDays
                Dim x = 5 + d * px
                g.DrawLine(Pens.Gainsboro, x, hh, x, _chart.Height)
                g.DrawString(t0.AddDays(d).ToString("MM/dd"), Font, Brushes.Black, x, 4)
            Next
            For i = 0 To _rows.Count - 1
                Dim r = _grid.GetRowDisplayRectangle(i, False)
                If r.Height = 0 Then Continue For
                Dim t = _rows(i), bar As New RectangleF(5 + CSng((t.StartDateTime - t0).TotalDays) * px, r.Y + 4, Math.Max(2, CSng(t.Duration.TotalDays) * px), r.Height - 8)
                If t.Tasks.Count > 0 Then
                    g.FillRectangle(Brushes.Black, bar.X, bar.Y + bar.Height / 3, bar.Width, bar.Height / 3)
                Else
                    g.FillRectangle(Brushes.SteelBlue, bar)
                    g.FillRectangle(Brushes.Navy, bar.X, bar.Y + bar.Height / 3, bar.Width * Math.Min(100, t.PercentComplete) / 100, bar.Height / 3)
                End If
            Next
        End Sub

        ' The task list as text for printing: the column captions, then one line per task (all expanded).
        Friend Function PrintLines() As List(Of String())
            Flush()
            Dim cols = VisibleColumns(), lines As New List(Of String()) From {cols.Select(AddressOf Caption).ToArray}
            For i = 0 To _rows.Count - 1
                Dim n = i
                lines.Add(cols.Select(Function(k) If(k = "Name", New String(" "c, 4 * _depth(n)), "") & CellText(_rows(n), k, n)).ToArray)
            Next
            Return lines
        End Function
    End Class

    Public Class PageHeader
        Public Property TextCenter As String
    End Class

    ' Prints the header's centre text on each page above the Gantt view's task list.
    Public Class UltraGanttViewPrintDocument
        Inherits PrintDocument
        Private _lines As List(Of String()), _next As Integer
        Public ReadOnly Property Header As New PageHeader
        Public Property GanttView As UltraGanttView
        ''' <summary>
        ''' ExpandAllTasks is stored but never read, and every task is printed as if it were set; in
        ''' Infragistics it decides whether collapsed tasks are expanded in the printout.
        ''' </summary>
        Public Property ExpandAllTasks As Boolean

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Protected Overrides Sub OnBeginPrint(e As PrintEventArgs)
            MyBase.OnBeginPrint(e)
            _lines = If(GanttView Is Nothing, New List(Of String()) From {New String() {}}, GanttView.PrintLines)
            _next = 1
        End Sub

        ''' <summary>
        ''' Only the task list is printed, as text columns scaled to the margin width, whereas
        ''' Infragistics's Gantt print document prints both the grid and the chart area of the view.
        ''' </summary>
        Protected Overrides Sub OnPrintPage(e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            Dim g = e.Graphics, m = e.MarginBounds, y As Single = m.Top
            Using f As New Font("Arial", 8), hf As New Font("Arial", 12, FontStyle.Bold), bf As New Font("Arial", 8, FontStyle.Bold)
                Dim head = If(Header.TextCenter, "").TrimEnd, hs = g.MeasureString(head, hf, m.Width)
                g.DrawString(head, hf, Brushes.Black, New RectangleF(m.Left, y, m.Width, hs.Height), New StringFormat With {.Alignment = StringAlignment.Center})
                y += hs.Height + 10
                Dim n = _lines(0).Length, w(n - 1) As Single, lh = f.GetHeight(g) + 4
                For Each l In _lines
                    For c = 0 To n - 1
                        w(c) = Math.Max(w(c), g.MeasureString(l(c), bf).Width + 6)
                    Next
                Next
                Dim k = Math.Min(1, m.Width / Math.Max(1, w.Sum))
                PrintLine(g, _lines(0), w, k, m.Left, y, bf)
                y += lh
                g.DrawLine(Pens.Black, m.Left, y - 2, m.Right, y - 2)
                Do While _next < _lines.Count
                    PrintLine(g, _lines(_next), w, k, m.Left, y, f)
                    y += lh
                    _next += 1
                    If y + lh > m.Bottom Then Exit Do
                Loop
            End Using
            e.HasMorePages = _next < _lines.Count
        End Sub

        ' Landscape letter pages in 1/100 inch, drawn on bitmaps for the preview.
        Friend Function PreviewPages() As List(Of Bitmap)
            Dim pages As New List(Of Bitmap), more = True
            OnBeginPrint(New PrintEventArgs)
            While more
                Dim b As New Bitmap(1100, 850)
                b.SetResolution(100, 100)
                Using g = Graphics.FromImage(b)
                    g.Clear(Color.White)
                    Dim e As New PrintPageEventArgs(g, New Rectangle(50, 50, 1000, 750), New Rectangle(0, 0, 1100, 850), Nothing)
                    OnPrintPage(e)
                    more = e.HasMorePages
                End Using
                pages.Add(b)
            End While
            Return pages
        End Function

        Private Shared Sub PrintLine(g As Graphics, l As String(), w As Single(), k As Single, x As Single, y As Single, f As Font)
            For c = 0 To l.Length - 1
                g.DrawString(l(c), f, Brushes.Black, New RectangleF(x, y, w(c) * k, f.GetHeight(g) + 2))
                x += w(c) * k
            Next
        End Sub
    End Class
End Namespace
