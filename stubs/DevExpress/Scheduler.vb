' Stand-in for the DevExpress scheduler: a day view drawn over the storage's bound rows, and a month navigator that follows it.
Imports System.ComponentModel

Namespace DevExpress.XtraScheduler
    Public Class TimeRuler
    End Class

    Public Class Appointment
        Public Property Start As Date
        Public Property [End] As Date
        Public Property Subject As String = ""
        Public Property Description As String = ""
        Public Property Location As String = ""
        Public Property AllDay As Boolean
        Friend Item As Object
    End Class

    Public Class AppointmentEventArgs
        Inherits EventArgs
        Public ReadOnly Property Appointment As Appointment
        Public Sub New(apt As Appointment)
            Appointment = apt
        End Sub
    End Class

    Public Class PersistentObjectCancelEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property [Object] As Object
        Public Sub New(obj As Object)
            [Object] = obj
        End Sub
    End Class

    Public Class AppointmentMappingInfo
        Public Property AllDay As String = ""
        Public Property Description As String = ""
        Public Property [End] As String = ""
        Public Property Label As String = ""
        Public Property Location As String = ""
        Public Property RecurrenceInfo As String = ""
        Public Property ReminderInfo As String = ""
        Public Property Start As String = ""
        Public Property Status As String = ""
        Public Property Subject As String = ""
        Public Property Type As String = ""
    End Class

    ' Appointments are the rows of DataSource read and written through the mappings' column names.
    Public Class AppointmentStorage
        Public ReadOnly Property Mappings As New AppointmentMappingInfo
        Private ReadOnly owner As SchedulerStorage
        Private ds As Object

        Friend Sub New(owner As SchedulerStorage)
            Me.owner = owner
        End Sub

        Public Property DataSource As Object
            Get
                Return ds
            End Get
            Set(value As Object)
                If TypeOf List Is IBindingList Then RemoveHandler CType(List, IBindingList).ListChanged, AddressOf owner.OnChanged
                ds = value
                If TypeOf List Is IBindingList Then AddHandler CType(List, IBindingList).ListChanged, AddressOf owner.OnChanged
            End Set
        End Property

        Private ReadOnly Property List As IList
            Get
                Return If(TypeOf ds Is DataTable, CType(ds, DataTable).DefaultView, TryCast(ds, IList))
            End Get
        End Property

        Private Shared Function GetVal(item As Object, field As String) As Object
            Dim pd = If(field = "", Nothing, TypeDescriptor.GetProperties(item).Find(field, True))
            Dim v = pd?.GetValue(item)
            Return If(IsDBNull(v), Nothing, v)
        End Function

        Private Shared Sub SetVal(item As Object, field As String, v As Object)
            Dim pd = If(field = "", Nothing, TypeDescriptor.GetProperties(item).Find(field, True))
            If pd IsNot Nothing AndAlso Not Equals(GetVal(item, field), v) Then pd.SetValue(item, If(v, DBNull.Value))
        End Sub

        ''' <summary>
        ''' Reads only start, end, subject, description, location and all-day. The Label, Status,
        ''' Type, RecurrenceInfo and ReminderInfo mappings are never read, so a recurring row shows
        ''' once at its own start. DevExpress instead expands the recurrence pattern into
        ''' occurrences.
        ''' </summary>
        Friend Function Items() As List(Of Appointment)
            Dim r As New List(Of Appointment)
            If List Is Nothing Then Return r
            Dim m = Mappings
            For Each it In List
                If TypeOf it Is DataRowView AndAlso CType(it, DataRowView).IsNew Then Continue For
                Dim s = GetVal(it, m.Start), e = GetVal(it, m.End)
                If s Is Nothing Then Continue For
                r.Add(New Appointment With {.Item = it, .Start = s, .End = If(e Is Nothing OrElse e < s, s, e), .Subject = If(GetVal(it, m.Subject), ""),
                    .Description = If(GetVal(it, m.Description), ""), .Location = If(GetVal(it, m.Location), ""), .AllDay = If(GetVal(it, m.AllDay), False)})
            Next
            Return r
        End Function

        ' A new appointment becomes a new item of the list (BindingSource.AddNew, so the table raises TableNewRow), then
        ' is committed; a changed one is written back to its row.
        Friend Sub Save(a As Appointment)
            Dim m = Mappings, it = a.Item
            If it Is Nothing Then
                Dim c As New PersistentObjectCancelEventArgs(a)
                owner.OnInserting(c)
                If c.Cancel OrElse List Is Nothing Then Return
                it = CType(List, IBindingList).AddNew()
                For Each f In {m.Label, m.Status, m.Type}
                    SetVal(it, f, 0)
                Next
            End If
            SetVal(it, m.Start, a.Start) : SetVal(it, m.End, a.End) : SetVal(it, m.Subject, a.Subject)
            SetVal(it, m.Description, a.Description) : SetVal(it, m.Location, a.Location) : SetVal(it, m.AllDay, a.AllDay)
            TryCast(it, IEditableObject)?.EndEdit()
            owner.OnChanged(Nothing, Nothing)
        End Sub

        ''' <summary>
        ''' Removes the bound item at once and raises no deleting event. In DevExpress, the storage
        ''' raises AppointmentDeleting first, and a handler can cancel the removal.
        ''' </summary>
        Friend Sub Remove(a As Appointment)
            List.Remove(a.Item)
        End Sub
    End Class

    Public Class SchedulerStorage
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property Appointments As AppointmentStorage
        Public Event AppointmentInserting(sender As Object, e As PersistentObjectCancelEventArgs)
        Friend Event Changed()

        Public Sub New(Optional container As IContainer = Nothing)
            Appointments = New AppointmentStorage(Me)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Friend Sub OnInserting(e As PersistentObjectCancelEventArgs)
            RaiseEvent AppointmentInserting(Me, e)
        End Sub

        Friend Sub OnChanged(sender As Object, e As EventArgs)
            RaiseEvent Changed()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class DayView
        Friend Owner As SchedulerControl
        Private count As Integer = 1
        ''' <summary>
        ''' Rulers added to this list, or to the work-week view's list, are never read, so the
        ''' control always draws one ruler of its own. In DevExpress, each TimeRuler in the
        ''' collection adds a ruler column.
        ''' </summary>
        Public ReadOnly Property TimeRulers As New List(Of TimeRuler)
        Public Property DayCount As Integer
            Get
                Return count
            End Get
            Set(value As Integer)
                count = Math.Max(1, value)
                Owner?.OnIntervalChanged()
            End Set
        End Property
    End Class

    Public Class WorkWeekView
        Public ReadOnly Property TimeRulers As New List(Of TimeRuler)
    End Class

    Public Class SchedulerViewRepository
        Public ReadOnly Property DayView As New DayView
        Public ReadOnly Property WorkWeekView As New WorkWeekView
    End Class

    ' Day columns of half-hour slots. Double-click adds or edits, dragging moves, Delete removes the selected
    ' appointment; Left and Right page through the days, the wheel and Up and Down scroll the hours.
    Public Class SchedulerControl
        Inherits Control
        Implements ISupportInitialize
        Public ReadOnly Property Views As New SchedulerViewRepository
        Public Event InitNewAppointment(sender As Object, e As AppointmentEventArgs)
        Public Event VisibleIntervalChanged As EventHandler
        Friend Navigator As DateNavigator
        Private st As SchedulerStorage, first As Date = Today, isShown As Boolean
        Private topSlot As Integer = 16, selected As Appointment, pressed As Appointment, pressAt As Point, dragging As Boolean
        Private ReadOnly boxes As New List(Of KeyValuePair(Of Rectangle, Appointment))
        Private Const HeadH = 22, BandH = 22, RulerW = 48, SlotH = 20

        Public Sub New()
            Views.DayView.Owner = Me
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
        End Sub

        Public Property Start As Date
            Get
                Return first
            End Get
            Set(value As Date)
                first = value.Date
                OnIntervalChanged()
            End Set
        End Property

        Public Property Storage As SchedulerStorage
            Get
                Return st
            End Get
            Set(value As SchedulerStorage)
                If st IsNot Nothing Then RemoveHandler st.Changed, AddressOf Invalidate
                st = value
                If st IsNot Nothing Then AddHandler st.Changed, AddressOf Invalidate
            End Set
        End Property

        Private ReadOnly Property Days As Integer
            Get
                Return Views.DayView.DayCount
            End Get
        End Property

        ' The navigator's selection is updated before the event, because its handler reads it.
        Friend Sub OnIntervalChanged()
            Invalidate()
            If Not isShown Then Return
            Navigator?.Follow(first, first.AddDays(Days - 1))
            RaiseEvent VisibleIntervalChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            isShown = True
            OnIntervalChanged()
        End Sub

        Private ReadOnly Property DayW As Single
            Get
                Return Math.Max(1, (Width - RulerW - 1) / Days)
            End Get
        End Property

        Private Function TimeAt(p As Point) As Date
            Dim d = Math.Min(Days - 1, Math.Max(0, CInt(Math.Floor((p.X - RulerW) / DayW))))
            Return first.AddDays(d).AddMinutes(30 * Math.Max(0, Math.Min(47, (p.Y - HeadH - BandH) \ SlotH + topSlot)))
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics, dw = DayW, top = HeadH + BandH
            g.Clear(Color.White)
            Using hb As New SolidBrush(BackColor), fb As New SolidBrush(ForeColor)
                g.FillRectangle(hb, 0, 0, Width, top)
                g.FillRectangle(hb, 0, 0, RulerW, Height)
                For s = topSlot To 47
                    Dim y = top + (s - topSlot) * SlotH
                    If y > Height Then Exit For
                    ' Working hours are fixed here at slots 16 to 35, that is 08:00 to 18:00. In
                    ' DevExpress, the day view's WorkTime setting decides which range is shaded.
                    If s < 16 OrElse s >= 36 Then g.FillRectangle(Brushes.WhiteSmoke, RulerW, y, Width, SlotH)
                    g.DrawLine(If(s Mod 2 = 0, Pens.Silver, Pens.Gainsboro), If(s Mod 2 = 0, 0, RulerW), y, Width, y)
                    If s Mod 2 = 0 Then g.DrawString((s \ 2).ToString("00") & ":00", Font, fb, 4, y + 2)
                Next
                For d = 0 To Days - 1
                    Dim x = RulerW + d * dw
                    g.DrawLine(Pens.Gray, x, 0, x, Height)
                    g.DrawString(first.AddDays(d).ToString("ddd d MMM"), Font, fb, New RectangleF(x + 2, 4, dw - 4, HeadH - 4))
                Next
            End Using
            g.DrawLine(Pens.Gray, 0, HeadH, Width, HeadH)
            g.DrawLine(Pens.Gray, 0, top, Width, top)
            boxes.Clear()
            If st Is Nothing Then Return
            Dim last = first.AddDays(Days), band = 0
            Dim apts = st.Appointments.Items().Where(Function(a) a.Start < last AndAlso (a.End > first OrElse a.Start >= first)).OrderBy(Function(a) a.Start).ToList()
            For Each a In apts.Where(Function(x) x.AllDay OrElse (x.End - x.Start).TotalDays >= 1)
                Dim d0 = Math.Max(0, (a.Start.Date - first).Days), d1 = Math.Min(Days, Math.Max(d0 + 1, (a.End.AddSeconds(-1).Date - first).Days + 1))
                DrawBox(g, New Rectangle(CInt(RulerW + d0 * dw + 2), HeadH + 2 + band * 4, CInt((d1 - d0) * dw - 4), BandH - 4), a)
                band = (band + 1) Mod 2
            Next
            For d = 0 To Days - 1
                Dim day = first.AddDays(d), lanes As New List(Of Date), placed As New List(Of KeyValuePair(Of Integer, Appointment))
                For Each a In apts.Where(Function(x) Not x.AllDay AndAlso (x.End - x.Start).TotalDays < 1 AndAlso x.Start < day.AddDays(1) AndAlso (x.End > day OrElse x.Start >= day))
                    Dim lane = lanes.FindIndex(Function(t) t <= a.Start)
                    If lane < 0 Then lanes.Add(a.End) : lane = lanes.Count - 1 Else lanes(lane) = a.End
                    placed.Add(New KeyValuePair(Of Integer, Appointment)(lane, a))
                Next
                For Each p In placed
                    Dim a = p.Value, lw = (dw - 6) / lanes.Count
                    Dim y0 = top + CInt(((If(a.Start < day, day, a.Start) - day).TotalMinutes / 30 - topSlot) * SlotH)
                    Dim y1 = top + CInt(((If(a.End > day.AddDays(1), day.AddDays(1), a.End) - day).TotalMinutes / 30 - topSlot) * SlotH)
                    DrawBox(g, New Rectangle(CInt(RulerW + d * dw + 3 + p.Key * lw), y0, CInt(lw - 2), Math.Max(SlotH - 2, y1 - y0 - 1)), a)
                Next
            Next
        End Sub

        Private Sub DrawBox(g As Graphics, r As Rectangle, a As Appointment)
            boxes.Add(New KeyValuePair(Of Rectangle, Appointment)(r, a))
            If r.Bottom < HeadH + BandH AndAlso r.Y >= HeadH + BandH Then Return
            g.FillRectangle(Brushes.LightSteelBlue, r)
            g.DrawRectangle(If(a.Item Is selected?.Item, New Pen(Color.Navy, 2), Pens.SteelBlue), r)
            g.DrawString(a.Subject & If(a.Location <> "", " (" & a.Location & ")", ""), Font, Brushes.Black, New RectangleF(r.X + 2, r.Y + 2, r.Width - 4, r.Height - 4))
        End Sub

        Private Function HitTest(p As Point) As Appointment
            Return boxes.LastOrDefault(Function(b) b.Key.Contains(p)).Value
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            pressed = HitTest(e.Location) : selected = pressed : pressAt = e.Location : dragging = False
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If pressed IsNot Nothing AndAlso e.Button = MouseButtons.Left AndAlso (Math.Abs(e.X - pressAt.X) > 4 OrElse Math.Abs(e.Y - pressAt.Y) > 4) Then dragging = True : Cursor = Cursors.SizeAll
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Cursor = Cursors.Default
            If Not dragging OrElse pressed Is Nothing Then Return
            dragging = False
            Dim delta = TimeAt(e.Location) - TimeAt(pressAt)
            If pressAt.Y < HeadH + BandH Then delta = TimeSpan.FromDays(delta.Days)
            If delta = TimeSpan.Zero Then Return
            pressed.Start += delta : pressed.End += delta
            st.Appointments.Save(pressed)
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Scroll(If(e.Delta > 0, -2, 2))
        End Sub

        Private Sub Scroll(n As Integer)
            topSlot = Math.Max(0, Math.Min(48 - Math.Max(1, (Height - HeadH - BandH) \ SlotH), topSlot + n))
            Invalidate()
        End Sub

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            If st Is Nothing Then Return
            Dim p = PointToClient(MousePosition), a = HitTest(p)
            If a Is Nothing Then
                Dim t = TimeAt(p), allDay = p.Y < HeadH + BandH
                If allDay Then t = t.Date
                a = New Appointment With {.Start = t, .End = If(allDay, t.AddDays(1), t.AddMinutes(30)), .AllDay = allDay}
                RaiseEvent InitNewAppointment(Me, New AppointmentEventArgs(a))
            End If
            If EditForm.Edit(a, FindForm()) Then st.Appointments.Save(a) : selected = a
        End Sub

        Protected Overrides Function IsInputKey(k As Keys) As Boolean
            Return k = Keys.Left OrElse k = Keys.Right OrElse k = Keys.Up OrElse k = Keys.Down OrElse MyBase.IsInputKey(k)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            Select Case e.KeyCode
                Case Keys.Delete
                    If selected IsNot Nothing AndAlso st IsNot Nothing Then st.Appointments.Remove(selected) : selected = Nothing
                Case Keys.Left, Keys.PageUp : Start = first.AddDays(-Days)
                Case Keys.Right, Keys.PageDown : Start = first.AddDays(Days)
                Case Keys.Up : Scroll(-1)
                Case Keys.Down : Scroll(1)
            End Select
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' The appointment dialog: subject, location, start, end, all day and description.
    Friend Class EditForm
        ''' <summary>
        ''' Only six fields are edited here. The DevExpress appointment form also offers label,
        ''' status, reminder and recurrence, and this dialog shows none of them.
        ''' </summary>
        Friend Shared Function Edit(a As Appointment, owner As Form) As Boolean
            Using f As New Form With {.Text = "Appointment", .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterParent,
                    .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False, .ClientSize = New Size(380, 250)}
                Dim y = 10
                Dim add = Function(caption As String, c As Control) As Control
                              f.Controls.Add(New Label With {.Text = caption, .Location = New Point(10, y + 3), .AutoSize = True})
                              c.Location = New Point(90, y) : c.Width = 280
                              f.Controls.Add(c) : y += c.Height + 8
                              Return c
                          End Function
                Dim subj = add("Subject", New TextBox With {.Text = a.Subject})
                Dim loc = add("Location", New TextBox With {.Text = a.Location})
                Dim fmt = "yyyy-MM-dd HH:mm"
                Dim s As DateTimePicker = add("Start", New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = fmt, .Value = a.Start})
                Dim en As DateTimePicker = add("End", New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = fmt, .Value = a.End})
                Dim ad As CheckBox = add("All day", New CheckBox With {.Checked = a.AllDay})
                Dim desc = add("Description", New TextBox With {.Text = a.Description, .Multiline = True, .Height = 50})
                Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(214, y)}
                Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(295, y)}
                f.Controls.AddRange({ok, cancel})
                f.AcceptButton = ok : f.CancelButton = cancel
                If f.ShowDialog(owner) <> DialogResult.OK Then Return False
                a.Subject = subj.Text : a.Location = loc.Text : a.Description = desc.Text : a.AllDay = ad.Checked
                a.Start = s.Value : a.End = If(en.Value > s.Value, en.Value, s.Value.AddMinutes(30))
                Return True
            End Using
        End Function
    End Class

    ' Month grids stacked down the control. The selection follows the scheduler's visible days; clicking a day moves
    ' the scheduler there, the arrows page the months.
    Public Class DateNavigator
        Inherits Control
        Implements ISupportInitialize
        Public Property HotDate As Date?
        Public Event EditDateModified As EventHandler
        Public ReadOnly Property SelectionStart As Date = Today
        Public ReadOnly Property SelectionEnd As Date = Today
        Private sched As SchedulerControl, month As New Date(Today.Year, Today.Month, 1)
        Private Const HeadH = 20, RowH = 17, BlockH = HeadH + 7 * RowH + 6

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property SchedulerControl As SchedulerControl
            Get
                Return sched
            End Get
            Set(value As SchedulerControl)
                sched = value
                If value IsNot Nothing Then value.Navigator = Me
            End Set
        End Property

        Friend Sub Follow(d0 As Date, d1 As Date)
            _SelectionStart = d0 : _SelectionEnd = d1
            If d0 < month OrElse d0 >= month.AddMonths(Months) Then month = New Date(d0.Year, d0.Month, 1)
            Invalidate()
        End Sub

        Private ReadOnly Property Months As Integer
            Get
                Return Math.Max(1, Height \ BlockH)
            End Get
        End Property

        Private Function FirstCell(m As Date) As Date
            Return m.AddDays(-((7 + m.DayOfWeek - Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek) Mod 7))
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics, cw = Width / 7.0F, dtf = Globalization.CultureInfo.CurrentCulture.DateTimeFormat
            g.Clear(Color.White)
            Using hb As New SolidBrush(BackColor), fb As New SolidBrush(ForeColor), sf As New StringFormat With {.Alignment = StringAlignment.Center}
                For k = 0 To Months - 1
                    Dim m = month.AddMonths(k), y = k * BlockH, c0 = FirstCell(m)
                    g.FillRectangle(hb, 0, y, Width, HeadH)
                    g.DrawString(m.ToString("MMMM yyyy"), Font, fb, New RectangleF(0, y + 3, Width, HeadH), sf)
                    If k = 0 Then g.DrawString("<", Font, fb, 4, y + 3) : g.DrawString(">", Font, fb, Width - 12, y + 3)
                    For i = 0 To 6
                        g.DrawString(dtf.GetShortestDayName(c0.AddDays(i).DayOfWeek), Font, Brushes.Gray, New RectangleF(i * cw, y + HeadH, cw, RowH), sf)
                        For w = 0 To 5
                            Dim d = c0.AddDays(w * 7 + i), r As New RectangleF(i * cw, y + HeadH + (w + 1) * RowH, cw, RowH)
                            If d >= SelectionStart AndAlso d <= SelectionEnd Then g.FillRectangle(Brushes.LightSteelBlue, r)
                            If d = Today Then g.DrawRectangle(Pens.Firebrick, r.X, r.Y, r.Width - 1, r.Height - 1)
                            g.DrawString(d.Day.ToString, Font, If(d.Month = m.Month, Brushes.Black, Brushes.Silver), r, sf)
                        Next
                    Next
                Next
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim k = e.Y \ BlockH, y = e.Y - k * BlockH
            If k >= Months Then Return
            If y < HeadH Then
                If k = 0 AndAlso e.X < 20 Then month = month.AddMonths(-1) : Invalidate()
                If k = 0 AndAlso e.X > Width - 20 Then month = month.AddMonths(1) : Invalidate()
                Return
            End If
            Dim w = (y - HeadH) \ RowH - 1
            If w < 0 OrElse w > 5 OrElse sched Is Nothing Then Return
            Dim d = FirstCell(month.AddMonths(k)).AddDays(w * 7 + Math.Min(6, e.X * 7 \ Math.Max(1, Width)))
            If d = sched.Start Then Return
            sched.Start = d
            RaiseEvent EditDateModified(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
