' Stand-in for Infragistics UltraWinSchedule: calendar info with projects, custom task columns and tasks, bound to a DataTable or added in code.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO

Namespace Infragistics.Win.UltraWinSchedule
    Public Class UltraCalendarLook
        Inherits Component
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
    End Class

    Public Class UltraCalendarInfo
        Inherits Component
        Private ReadOnly _tasks As TasksCollection
        Friend Map As New Dictionary(Of DataRow, Task)
        Friend Syncing As Boolean
        Friend Event Changed As EventHandler
        Public ReadOnly Property Projects As New ProjectsCollection
        Public ReadOnly Property CustomTaskColumns As New CustomTaskColumnsCollection
        Public ReadOnly Property DataBindingsForTasks As TaskDataBinding
        ''' <summary>
        ''' The appointment and owner bindings only hold BindingContextControl in this stub and take
        ''' no data source. The library's DataBindingsForAppointments and DataBindingsForOwners bind
        ''' appointments and owners from a table.
        ''' </summary>
        Public ReadOnly Property DataBindingsForAppointments As New DataBinding
        Public ReadOnly Property DataBindingsForOwners As New DataBinding

        Public Sub New(container As IContainer)
            container?.Add(Me)
            _tasks = New TasksCollection(Me, Nothing)
            DataBindingsForTasks = New TaskDataBinding(Me)
        End Sub

        ' The root tasks. Bound tasks are brought in line with their table's rows first.
        Public ReadOnly Property Tasks As TasksCollection
            Get
                Sync()
                Return _tasks
            End Get
        End Property

        Friend Sub OnChanged()
            If Not Syncing Then RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ' One task per live row, kept across calls so a task stays the same object while its row lives;
        ' rows are nested by ParentTaskIdMember in table order.
        Private Sub Sync()
            Dim b = DataBindingsForTasks
            If b.Table Is Nothing Then Return
            Syncing = True
            Try
                Dim old = Map
                Map = New Dictionary(Of DataRow, Task)
                For Each c In old.Values.Select(Function(x) x.Tasks).Concat({_tasks})
                    For Each t In c.Where(Function(x) x.Row IsNot Nothing).ToList
                        c.Remove(t)
                    Next
                Next
                Dim list As New List(Of Task), ids As New Dictionary(Of Guid, Task)
                For Each r As DataRow In b.Table.Rows
                    If r.RowState = DataRowState.Deleted Then Continue For
                    Dim t As Task = Nothing
                    If Not old.TryGetValue(r, t) Then t = New Task With {.Row = r}
                    b.Read(r, t)
                    Map(r) = t
                    list.Add(t)
                    ids(t.Id) = t
                Next
                For Each t In list
                    Dim p As Task = Nothing, pid = TaskDataBinding.ToGuid(b.Value(t.Row, b.ParentTaskIdMember))
                    If pid.HasValue AndAlso ids.TryGetValue(pid.Value, p) AndAlso p IsNot t Then p.Tasks.Add(t) Else _tasks.Add(t)
                Next
            Finally
                Syncing = False
            End Try
        End Sub
    End Class

    Public Class Project
        Public Property Key As String
        Public Property Name As String
        Public Property StartDate As Date
    End Class

    ' Projects(0) is the built-in unassigned project.
    Public Class ProjectsCollection
        Inherits List(Of Project)
        Friend Sub New()
            Add(New Project With {.Key = "", .Name = "Unassigned"})
        End Sub
        Public Overloads Function Add(name As String, startDate As Date) As Project
            Dim p As New Project With {.Key = name, .Name = name, .StartDate = startDate}
            Add(p)
            Return p
        End Function
    End Class

    Public Class CustomTaskColumn
        Public Property Key As String
        Public Property DataType As Type
        Public Property IsPersisted As Boolean
        Public Property DefaultValue As Object
    End Class

    Public Class CustomTaskColumnsCollection
        Inherits KeyedCollection(Of String, CustomTaskColumn)
        Friend Sub New()
            MyBase.New(StringComparer.OrdinalIgnoreCase)
        End Sub
        Protected Overrides Function GetKeyForItem(item As CustomTaskColumn) As String
            Return item.Key
        End Function
        Public Overloads Function Add(key As String, dataType As Type, isPersisted As Boolean, defaultValue As Object) As CustomTaskColumn
            Dim c As New CustomTaskColumn With {.Key = key, .DataType = dataType, .IsPersisted = isPersisted, .DefaultValue = defaultValue}
            Add(c)
            Return c
        End Function
    End Class

    Public Class DataBinding
        Public Property BindingContextControl As Control
    End Class

    ' Maps the bound table's columns to task fields. Rows added, changed or cleared later show up on the next
    ' read of Tasks; edits made on a bound task are written back to its row.
    Public Class TaskDataBinding
        Inherits DataBinding
        Private ReadOnly _info As UltraCalendarInfo
        Friend Table As DataTable
        Public Property NameMember As String
        Public Property DurationMember As String
        Public Property StartDateTimeMember As String
        Public Property IdMember As String
        Public Property ParentTaskIdMember As String
        Public Property PercentCompleteMember As String
        Public Property AllPropertiesMember As String

        Friend Sub New(info As UltraCalendarInfo)
            _info = info
        End Sub

        ''' <summary>
        ''' Only a DataSet (with its table picked by dataMember) or a DataTable is taken here, and
        ''' any other source such as a DataView or a list fails the cast. The library binds any
        ''' IList or IListSource.
        ''' </summary>
        Public Sub SetDataBinding(dataSource As Object, dataMember As String)
            Table = If(TypeOf dataSource Is DataSet, CType(dataSource, DataSet).Tables(dataMember), CType(dataSource, DataTable))
            AddHandler Table.RowChanged, AddressOf OnRows
            AddHandler Table.RowDeleted, AddressOf OnRows
            AddHandler Table.TableCleared, AddressOf OnRows
            _info.OnChanged()
        End Sub

        Private Sub OnRows(sender As Object, e As EventArgs)
            _info.OnChanged()
        End Sub

        Friend Function Value(r As DataRow, member As String) As Object
            If String.IsNullOrEmpty(member) OrElse Not r.Table.Columns.Contains(member) OrElse IsDBNull(r(member)) Then Return Nothing
            Return r(member)
        End Function

        Friend Shared Function ToGuid(v As Object) As Guid?
            Dim g As Guid
            If TypeOf v Is Guid Then Return CType(v, Guid)
            If v IsNot Nothing AndAlso Guid.TryParse(v.ToString, g) Then Return g
            Return Nothing
        End Function

        Friend Sub Read(r As DataRow, t As Task)
            Dim b = TryCast(Value(r, AllPropertiesMember), Byte())
            If b IsNot Nothing AndAlso b IsNot t.Bytes Then t.Load(b) : t.Bytes = b
            Dim id = ToGuid(Value(r, IdMember)), v = Value(r, NameMember), ts As TimeSpan
            If id.HasValue Then t.Id = id.Value
            If v IsNot Nothing Then t._name = v.ToString
            v = Value(r, StartDateTimeMember)
            If v IsNot Nothing Then t._start = CDate(v)
            v = Value(r, DurationMember)
            If TypeOf v Is TimeSpan Then t._dur = v Else If v IsNot Nothing AndAlso TimeSpan.TryParse(v.ToString, ts) Then t._dur = ts
            v = Value(r, PercentCompleteMember)
            If v IsNot Nothing Then t._pct = CSng(v)
        End Sub

        Friend Sub Write(t As Task)
            Dim r = t.Row
            If r Is Nothing OrElse r.RowState = DataRowState.Deleted Then Return
            _info.Syncing = True
            Try
                Put(r, IdMember, t.Id)
                Put(r, NameMember, t.Name)
                Put(r, StartDateTimeMember, t.StartDateTime)
                Put(r, DurationMember, t.Duration)
                Put(r, PercentCompleteMember, t.PercentComplete)
                Put(r, ParentTaskIdMember, If(t.Parent Is Nothing, DBNull.Value, CObj(t.Parent.Id)))
                t.Bytes = t.Save
                Put(r, AllPropertiesMember, t.Bytes)
            Finally
                _info.Syncing = False
            End Try
        End Sub

        Private Sub Put(r As DataRow, member As String, v As Object)
            If String.IsNullOrEmpty(member) OrElse Not r.Table.Columns.Contains(member) Then Return
            r(member) = If(r.Table.Columns(member).DataType Is GetType(String) AndAlso Not IsDBNull(v), v.ToString, v)
        End Sub

        ' A task added in the chart gets a new row (with its new Id) placed after the given task's row.
        Friend Sub AddRow(t As Task, after As Task)
            t.Row = Table.NewRow
            Write(t)
            _info.Map(t.Row) = t
            Table.Rows.InsertAt(t.Row, If(after?.Row Is Nothing, Table.Rows.Count, Table.Rows.IndexOf(after.Row) + 1))
        End Sub
    End Class

    Public Class TasksCollection
        Inherits Collection(Of Task)
        Private ReadOnly _info As UltraCalendarInfo, _owner As Task
        Public ReadOnly Property SortedFields As New List(Of Object)

        Friend Sub New(info As UltraCalendarInfo, owner As Task)
            _info = info
            _owner = owner
        End Sub

        Private Sub Notify()
            Dim ci = If(_owner Is Nothing, _info, _owner.Info)
            ci?.OnChanged()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Task)
            MyBase.InsertItem(index, item)
            item._parent = _owner
            item._root = _info
            Notify()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Items(index)._parent = Nothing
            Items(index)._root = Nothing
            MyBase.RemoveItem(index)
            Notify()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each t In Items
                t._parent = Nothing
                t._root = Nothing
            Next
            MyBase.ClearItems()
            Notify()
        End Sub
    End Class

    Public Class Task
        Friend _name As String = "", _start As Date = Date.Today, _dur As TimeSpan = TimeSpan.FromDays(1), _pct As Single
        Friend _parent As Task, _root As UltraCalendarInfo, Row As DataRow, Bytes As Byte()
        ' Custom column values and the other grid fields (Resources, Notes, Dependencies...), by key.
        Friend ReadOnly Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Public Property Id As Guid = Guid.NewGuid
        Public ReadOnly Property Tasks As TasksCollection

        Public Sub New()
            Tasks = New TasksCollection(Nothing, Me)
        End Sub

        Public ReadOnly Property Parent As Task
            Get
                Return _parent
            End Get
        End Property

        Friend ReadOnly Property Info As UltraCalendarInfo
            Get
                Return If(_parent IsNot Nothing, _parent.Info, _root)
            End Get
        End Property

        Public Property Name As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = If(value, "")
                Changed()
            End Set
        End Property

        Public Property StartDateTime As Date
            Get
                Return _start
            End Get
            Set(value As Date)
                _start = value
                Changed()
            End Set
        End Property

        Public Property Duration As TimeSpan
            Get
                Return _dur
            End Get
            Set(value As TimeSpan)
                _dur = If(value < TimeSpan.Zero, TimeSpan.Zero, value)
                Changed()
            End Set
        End Property

        Public Property EndDateTime As Date
            Get
                Return _start + _dur
            End Get
            Set(value As Date)
                Duration = value - _start
            End Set
        End Property

        Public Property PercentComplete As Single
            Get
                Return _pct
            End Get
            Set(value As Single)
                _pct = value
                Changed()
            End Set
        End Property

        Public Function GetCustomProperty(key As String) As Object
            Dim v As Object = Nothing, ci = Info
            If Values.TryGetValue(key, v) Then Return v
            Return If(ci IsNot Nothing AndAlso ci.CustomTaskColumns.Contains(key), ci.CustomTaskColumns(key).DefaultValue, Nothing)
        End Function

        Public Sub SetCustomProperty(key As String, value As Object)
            Values(key) = value
            Changed()
        End Sub

        Private Sub Changed()
            Dim ci = Info
            If ci Is Nothing Then Return
            ci.DataBindingsForTasks.Write(Me)
            ci.OnChanged()
        End Sub

        ' Id, fields and the stored values (custom columns not marked IsPersisted left out); child tasks are not included.
        Public Function Save() As Byte()
            Dim m As New MemoryStream, w As New BinaryWriter(m), ci = Info
            Dim kv = Values.Where(Function(p) p.Value IsNot Nothing AndAlso Not IsDBNull(p.Value) AndAlso
                (ci Is Nothing OrElse Not ci.CustomTaskColumns.Contains(p.Key) OrElse ci.CustomTaskColumns(p.Key).IsPersisted)).ToList
            w.Write(Id.ToByteArray)
            w.Write(_name)
            w.Write(_start.ToBinary)
            w.Write(_dur.Ticks)
            w.Write(_pct)
            w.Write(kv.Count)
            For Each p In kv
                Dim c = Type.GetTypeCode(p.Value.GetType)
                w.Write(p.Key)
                w.Write(CInt(If(c = TypeCode.Object, TypeCode.String, c)))
                w.Write(If(c = TypeCode.DateTime, CDate(p.Value).ToString("o"), Convert.ToString(p.Value, CultureInfo.InvariantCulture)))
            Next
            Return m.ToArray
        End Function

        Public Shared Function FromBytes(bytes As Byte()) As Task
            Dim t As New Task
            t.Load(bytes)
            Return t
        End Function

        Friend Sub Load(bytes As Byte())
            Dim r As New BinaryReader(New MemoryStream(bytes))
            Id = New Guid(r.ReadBytes(16))
            _name = r.ReadString
            _start = Date.FromBinary(r.ReadInt64)
            _dur = TimeSpan.FromTicks(r.ReadInt64)
            _pct = r.ReadSingle
            Values.Clear()
            For i = 1 To r.ReadInt32
                Dim k = r.ReadString, c = CType(r.ReadInt32, TypeCode), s = r.ReadString
                Values(k) = If(c = TypeCode.DateTime, CObj(Date.Parse(s, CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind)), Convert.ChangeType(s, c, CultureInfo.InvariantCulture))
            Next
        End Sub
    End Class
End Namespace
