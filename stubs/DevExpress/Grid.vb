' Stand-in for the DevExpress XtraGrid: a GridControl shows its MainView's columns and bands over a Windows Forms DataGridView.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid

Namespace DevExpress.XtraGrid
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize
        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Friend ReadOnly Grid As New GridBox With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .RowHeadersWidth = 24, .BackgroundColor = SystemColors.Window}
        Friend ReadOnly BandBar As New Panel With {.Dock = DockStyle.Top, .Height = 20, .Visible = False}
        Friend ReadOnly NewRowBar As New Label With {.Dock = DockStyle.Top, .Height = 20, .Visible = False, .Text = "Click here to add a new row",
            .TextAlign = ContentAlignment.MiddleLeft, .BorderStyle = BorderStyle.FixedSingle, .ForeColor = SystemColors.GrayText}
        Friend ReadOnly Footer As New Panel With {.Dock = DockStyle.Bottom, .Height = 20, .Visible = False, .BorderStyle = BorderStyle.FixedSingle}
        Private ReadOnly Nav As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 26, .Visible = False}
        Private mDataSource As Object
        Private mView As BaseView
        Private mInit As Integer
        Private mPending As Boolean
        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)

        Public Sub New()
            Controls.AddRange(New Control() {Grid, BandBar, Footer, Nav, NewRowBar})
            For Each b In {"|<", "<", ">", ">|", "+", "-"}
                Dim btn As New Button With {.Text = b, .Width = 30, .Height = 22, .Margin = New Padding(1)}
                AddHandler btn.Click, AddressOf NavClick
                Nav.Controls.Add(btn)
            Next
            AddHandler NewRowBar.Click, Sub() View?.AddNewRow()
            AddHandler BandBar.Paint, Sub(s, e) View?.PaintBands(e.Graphics)
            AddHandler Footer.Paint, Sub(s, e) View?.PaintFooter(e.Graphics)
            ' A row the code changes repaints the grid: the totals follow.
            AddHandler Grid.Paint, Sub() Footer.Invalidate()
            AddHandler Grid.Scroll, Sub() Redraw()
            AddHandler Grid.ColumnWidthChanged, Sub() Redraw()
            AddHandler Grid.RowsAdded, Sub() Redraw()
            AddHandler Grid.RowsRemoved, Sub() Redraw()
            AddHandler Grid.CellEndEdit, Sub() Redraw()
            AddHandler Grid.DataBindingComplete, Sub()
                                                      Redraw()
                                                      View?.ShowFocused()
                                                  End Sub
            AddHandler Grid.Click, Sub(s, e) OnClick(e)
            AddHandler Grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Grid.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler Grid.DataError, Sub(s, e)
                                           e.ThrowException = False
                                           If e.Context And DataGridViewDataErrorContexts.Commit AndAlso e.RowIndex >= 0 Then Grid.Rows(e.RowIndex).ErrorText = e.Exception.Message
                                       End Sub
            AddHandler Grid.CellBeginEdit, Sub(s, e) View?.CellBeginEdit(e)
            AddHandler Grid.CellValueChanged, Sub(s, e) View?.CellChanged(e)
            AddHandler Grid.CurrentCellDirtyStateChanged, Sub()
                                                               If TypeOf Grid.CurrentCell Is DataGridViewCheckBoxCell AndAlso Grid.IsCurrentCellDirty Then Grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
                                                           End Sub
            AddHandler Grid.CurrentCellChanged, Sub()
                                                     View?.CurrentCellChanged()
                                                     If IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() View?.SyncRows()))
                                                 End Sub
            AddHandler Grid.CellFormatting, Sub(s, e) View?.FormatCell(e)
            AddHandler Grid.CellContentClick, Sub(s, e) View?.CellContentClick(e)
        End Sub

        Friend ReadOnly Property View As ColumnView
            Get
                Return TryCast(mView, ColumnView)
            End Get
        End Property
        Public Property MainView As BaseView
            Get
                Return mView
            End Get
            Set(value As BaseView)
                mView = value
                If value IsNot Nothing Then value.GridControl = Me
                Rebuild()
            End Set
        End Property
        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                mDataSource = value
                View?.EnsureColumns()
                Rebuild()
            End Set
        End Property
        Public Property UseEmbeddedNavigator As Boolean
            Get
                Return Nav.Visible
            End Get
            Set(value As Boolean)
                Nav.Visible = value
            End Set
        End Property
        Friend ReadOnly Property List As IList
            Get
                Return If(mDataSource Is Nothing, Nothing, TryCast(ListBindingHelper.GetList(mDataSource), IList))
            End Get
        End Property
        Friend ReadOnly Property Initializing As Boolean
            Get
                Return mInit > 0 OrElse mView Is Nothing OrElse mView.Initializing
            End Get
        End Property
        ' Lays the DataGridView out again once the current batch of changes is done.
        Friend Sub Rebuild()
            If Initializing Then Return
            If Not IsHandleCreated Then
                View?.Build()
            ElseIf Not mPending Then
                mPending = True
                BeginInvoke(New MethodInvoker(Sub()
                                                  mPending = False
                                                  View?.Build()
                                              End Sub))
            End If
        End Sub
        Friend Sub Redraw()
            BandBar.Invalidate() : Footer.Invalidate()
        End Sub
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Rebuild()
        End Sub
        ' Leaving the grid (e.g. for a Save button) posts the cell and the row being edited.
        Protected Overrides Sub OnLeave(e As EventArgs)
            View?.CommitRow()
            MyBase.OnLeave(e)
        End Sub
        ' Clicks and keys in the grid are raised by the control and by its view.
        Protected Overrides Sub OnClick(e As EventArgs)
            View?.OnViewClick(e)
            MyBase.OnClick(e)
        End Sub
        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            View?.OnViewDoubleClick(e)
            MyBase.OnDoubleClick(e)
        End Sub
        Protected Overrides Sub OnKeyUp(e As KeyEventArgs)
            View?.OnViewKeyUp(e)
            MyBase.OnKeyUp(e)
        End Sub
        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible Then View?.ShowFocused()
        End Sub
        Private Sub NavClick(sender As Object, e As EventArgs)
            Dim v = View
            If v Is Nothing OrElse List Is Nothing Then Return
            Select Case CType(sender, Button).Text
                Case "|<" : v.FocusedRowHandle = 0
                Case "<" : v.FocusedRowHandle = Math.Max(0, v.FocusedRowHandle - 1)
                Case ">" : v.FocusedRowHandle = Math.Min(List.Count - 1, v.FocusedRowHandle + 1)
                Case ">|" : v.FocusedRowHandle = List.Count - 1
                Case "+" : v.AddNewRow()
                Case "-" : If v.Editable Then v.DeleteRow(v.FocusedRowHandle)
            End Select
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit -= 1
            Rebuild()
        End Sub
    End Class

    ' In a read-only grid Enter keeps the focused row (it only raises KeyUp).
    Friend Class GridBox
        Inherits DataGridView
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If keyData = Keys.Enter AndAlso [ReadOnly] Then Return True
            Return MyBase.ProcessDialogKey(keyData)
        End Function
        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            If e.KeyData = Keys.Enter AndAlso [ReadOnly] Then Return True
            Return MyBase.ProcessDataGridViewKey(e)
        End Function
    End Class

    Public Class GridSummaryItem
        Public Property SummaryType As Data.SummaryItemType
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
            SummaryType = Data.SummaryItemType.None
        End Sub
        Public Sub New(summaryType As Data.SummaryItemType, Optional fieldName As String = "", Optional displayFormat As String = "")
            Me.SummaryType = summaryType : Me.FieldName = fieldName : Me.DisplayFormat = displayFormat
        End Sub
    End Class

    Public Enum FormatConditionEnum
        None
        Equal
        NotEqual
    End Enum

    ' Colours the cells (or the whole row) whose Column value equals Value1.
    Public Class StyleFormatCondition
        Public Property Condition As FormatConditionEnum
        Public Property Column As GridColumn
        Public Property Value1 As Object
        Public Property ApplyToRow As Boolean
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Enum FixedStyle
        None
        Left
        Right
    End Enum

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class GridColumn
        Inherits Component
        Private mCaption, mFieldName As String
        Private mVisible As Boolean
        Private mVisibleIndex As Integer = -1
        Private mWidth As Integer = 75
        Private mEdit As RepositoryItem
        Friend View As ColumnView
        Public Property Name As String
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        ''' <summary>
        ''' AppearanceHeader is never read, and Build uses only the back colour of AppearanceCell.
        ''' The XtraGrid also applies the fore colour, font and other appearance settings to headers
        ''' and cells.
        ''' </summary>
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property Summary As New List(Of GridSummaryItem)
        Private Sub Changed(Of T)(ByRef field As T, value As T)
            field = value
            View?.LayoutChanged()
        End Sub
        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                Changed(mCaption, value)
            End Set
        End Property
        Public Property FieldName As String
            Get
                Return If(mFieldName, "")
            End Get
            Set(value As String)
                Changed(mFieldName, value)
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                Changed(mVisible, value)
            End Set
        End Property
        Public Property VisibleIndex As Integer
            Get
                Return mVisibleIndex
            End Get
            Set(value As Integer)
                mVisible = value >= 0
                Changed(mVisibleIndex, value)
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return mWidth
            End Get
            Set(value As Integer)
                Changed(mWidth, value)
            End Set
        End Property
        Public Property ColumnEdit As RepositoryItem
            Get
                Return mEdit
            End Get
            Set(value As RepositoryItem)
                Changed(mEdit, value)
            End Set
        End Property
        Public ReadOnly Property SummaryItem As GridColumnSummaryItem
            Get
                If Summary.Count = 0 Then Summary.Add(New GridColumnSummaryItem)
                Return Summary(0)
            End Get
        End Property
    End Class

    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)
        Private ReadOnly mView As ColumnView
        Friend Sub New(view As ColumnView)
            mView = view
        End Sub
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.View = mView
            mView.LayoutChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            mView.LayoutChanged()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Private mInit As Integer
        Public Property Name As String
        Public Property GridControl As GridControl
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event KeyUp As KeyEventHandler
        Public ReadOnly Property DataSource As Object
            Get
                Return GridControl?.DataSource
            End Get
        End Property
        Friend ReadOnly Property Initializing As Boolean
            Get
                Return mInit > 0
            End Get
        End Property
        Friend Sub OnViewClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub
        Friend Sub OnViewDoubleClick(e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub
        Friend Sub OnViewKeyUp(e As KeyEventArgs)
            RaiseEvent KeyUp(Me, e)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit -= 1
            GridControl?.Rebuild()
        End Sub
    End Class

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Value = value
        End Sub
    End Class
    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)

    ' A lookup cell turns the picked display text back into the ValueMember value.
    ' Mono's DataGridView raises no CellParsing: the cell runs the view's parsing itself.
    Friend Class TextCell
        Inherits DataGridViewTextBoxCell
        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
            Dim e As New DataGridViewCellParsingEventArgs(RowIndex, ColumnIndex, formattedValue, ValueType, cellStyle)
            CType(OwningColumn.Tag, GridColumn).View.ParseCell(e)
            Return If(e.ParsingApplied, e.Value, MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter))
        End Function
    End Class

    Friend Class LookUpCell
        Inherits DataGridViewComboBoxCell
        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
            Dim look As RepositoryItemLookUpEdit = CType(OwningColumn.Tag, GridColumn).ColumnEdit
            Dim it = look.GetList?.Cast(Of Object).FirstOrDefault(Function(x) SameValue(FieldValue(x, look.ValueMember), formattedValue) OrElse
                Object.Equals(FieldValue(x, look.DisplayMember)?.ToString, formattedValue?.ToString))
            Return If(it Is Nothing, DBNull.Value, FieldValue(it, look.ValueMember))
        End Function
    End Class

    Public Class OptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class OptionsView
        ''' <summary>
        ''' ShowGroupPanel is stored but never read in this stub, so no group panel appears and rows
        ''' cannot be grouped. In the XtraGrid this option is on by default and shows the panel that
        ''' columns are dragged into to group rows.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ShowFooter As Boolean
        ''' <summary>
        ''' EnableAppearanceOddRow is never read here, so odd rows keep the grid's ordinary colours.
        ''' The XtraGrid paints them with the view's odd-row appearance when this is set.
        ''' </summary>
        Public Property EnableAppearanceOddRow As Boolean
        Public Property NewItemRowPosition As NewItemRowPosition
    End Class

    ' Rows are addressed by handle = index in the bound list (DataView or BindingSource).
    Public Class ColumnView
        Inherits BaseView
        Private mFocused As Integer = -1
        Private mPendingCell As Point = New Point(-1, -1)
        Private mBuilding, mAutoColumns As Boolean
        Private ReadOnly mEditors As New Dictionary(Of RepositoryItem, PopupContainerEdit)
        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property OptionsBehavior As New OptionsBehavior
        Public ReadOnly Property OptionsView As New OptionsView
        Public ReadOnly Property FormatConditions As New List(Of StyleFormatCondition)
        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event InitNewRow As InitNewRowEventHandler

        Public Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub
        Private ReadOnly Property Grid As DataGridView
            Get
                Return GridControl?.Grid
            End Get
        End Property
        Private ReadOnly Property List As IList
            Get
                Return GridControl?.List
            End Get
        End Property
        Friend ReadOnly Property Editable As Boolean
            Get
                Return OptionsBehavior.Editable AndAlso Not OptionsBehavior.ReadOnly
            End Get
        End Property
        Friend Sub LayoutChanged()
            If Not mBuilding Then GridControl?.Rebuild()
        End Sub

        Public Property FocusedRowHandle As Integer
            Get
                Dim n = If(List Is Nothing, 0, List.Count)
                If mFocused >= 0 AndAlso mFocused < n Then Return mFocused
                Return If(n > 0, 0, Integer.MinValue)
            End Get
            Set(value As Integer)
                mFocused = value
                ShowFocused()
            End Set
        End Property
        Friend Sub ShowFocused()
            Dim g = Grid
            If g Is Nothing OrElse mFocused < 0 OrElse mFocused >= g.Rows.Count OrElse g.Columns.Count = 0 Then Return
            Dim f = mFocused
            Try
                Dim c = g.Columns.GetFirstColumn(DataGridViewElementStates.Visible)
                If g.DataSource IsNot Nothing Then GridControl.BindingContext(g.DataSource).Position = f
                If c IsNot Nothing AndAlso (g.CurrentCell Is Nothing OrElse g.CurrentCell.RowIndex <> f) Then g.CurrentCell = g(If(g.CurrentCell Is Nothing, c.Index, g.CurrentCell.ColumnIndex), f)
            Catch ex As Exception
            End Try
            mFocused = f
        End Sub
        Friend Sub CurrentCellChanged()
            If Not mBuilding AndAlso Grid.ContainsFocus AndAlso Grid.CurrentCell IsNot Nothing Then mFocused = Grid.CurrentCell.RowIndex
        End Sub

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim l = List
            If l Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= l.Count Then Return Nothing
            Return TryCast(l(rowHandle), DataRowView)?.Row
        End Function
        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function
        Friend Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Dim l = List
            If l Is Nothing OrElse column Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= l.Count Then Return Nothing
            Return FieldValue(l(rowHandle), column.FieldName)
        End Function
        ' The handle of the first row at or after start whose column holds value, else Integer.MinValue.
        Public Function LocateByValue(start As Integer, column As GridColumn, value As Object) As Integer
            Dim l = List
            If l IsNot Nothing Then
                For i = Math.Max(0, start) To l.Count - 1
                    If SameValue(GetRowCellValue(i, column), value) Then Return i
                Next
            End If
            Return Integer.MinValue
        End Function
        Public Sub DeleteRow(rowHandle As Integer)
            Dim l = List
            If l Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= l.Count Then Return
            ' Only DataView rows are deleted in this stub, and an item of any other bound list is
            ' left in place. The XtraGrid's DeleteRow also removes items from other bound lists
            ' that allow removal.
            TryCast(l(rowHandle), DataRowView)?.Delete()
            SyncRows()
        End Sub
        Public Sub DeleteSelectedRows()
            Dim rows As New SortedSet(Of Integer)
            If Grid IsNot Nothing Then
                For Each c As DataGridViewCell In Grid.SelectedCells
                    rows.Add(c.RowIndex)
                Next
            End If
            If rows.Count = 0 Then rows.Add(FocusedRowHandle)
            For Each r In rows.Reverse
                DeleteRow(r)
            Next
        End Sub
        ' Ends the edit of the focused row so its values reach the table.
        Public Sub UpdateCurrentRow()
            Dim l = List, h = FocusedRowHandle
            If l Is Nothing OrElse h < 0 OrElse h >= l.Count Then Return
            Try
                TryCast(l(h), DataRowView)?.EndEdit()
                ' Called from CellValueChanged while the grid moves to the next cell: rebind after that move.
                If GridControl.IsHandleCreated Then GridControl.BeginInvoke(New MethodInvoker(AddressOf SyncRows)) Else SyncRows()
                If Grid.Rows.Count > h Then Grid.Rows(h).ErrorText = ""
            Catch ex As Exception
                If Grid.Rows.Count > h Then Grid.Rows(h).ErrorText = ex.Message
            End Try
        End Sub
        ' Posts the value in the open cell editor to the row.
        Public Sub CloseEditor()
            If Grid.IsCurrentCellInEditMode Then Grid.EndEdit()
        End Sub
        Friend Sub CommitRow()
            CloseEditor()
            UpdateCurrentRow()
        End Sub
        ' Mono's grid can show a committed new row twice: rebind when the row counts differ.
        Friend Sub SyncRows()
            Dim l = List
            If l Is Nothing OrElse Grid.Rows.Count = l.Count OrElse Grid.DataSource Is Nothing Then Return
            Dim f = mFocused, col = Grid.CurrentCellAddress.X
            mBuilding = True
            Try
                CType(GridControl.BindingContext(Grid.DataSource), CurrencyManager).Refresh()
                If col >= 0 AndAlso f >= 0 AndAlso f < Grid.Rows.Count Then Grid.CurrentCell = Grid(col, f)
            Finally
                mBuilding = False
            End Try
            mFocused = f
            ShowFocused()
        End Sub
        Public Sub BeginUpdate()
            ' BeginUpdate here only suspends the DataGridView's layout, so repaints still happen.
            ' In the XtraGrid it holds back the view's visual updates until the matching
            ' EndUpdate.
            Grid?.SuspendLayout()
        End Sub
        Public Sub EndUpdate()
            Grid?.ResumeLayout()
        End Sub
        ' Starts a new row (new-item row or navigator): InitNewRow gets its handle to set defaults.
        Public Sub AddNewRow()
            If GridControl Is Nothing OrElse List Is Nothing OrElse Not Editable Then Return
            CommitRow()
            Dim cm = GridControl.BindingContext(GridControl.DataSource)
            cm.AddNew()
            mFocused = List.Count - 1
            RaiseEvent InitNewRow(Me, New InitNewRowEventArgs(mFocused))
            ShowFocused()
            ' The keyboard goes to the new row's first editable cell.
            Dim first = Grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible AndAlso Not c.ReadOnly).OrderBy(Function(c) c.DisplayIndex).FirstOrDefault
            If first IsNot Nothing AndAlso mFocused < Grid.Rows.Count Then Grid.CurrentCell = Grid(first.Index, mFocused)
            Grid.Focus()
            GridControl.Redraw()
        End Sub

        Protected Overridable Function VisibleColumns() As IEnumerable(Of GridColumn)
            Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) If(c.VisibleIndex < 0, Integer.MaxValue, c.VisibleIndex))
        End Function
        Protected Overridable Function IsFixed(c As GridColumn) As Boolean
            Return False
        End Function

        ' A view without designer columns gets one column per field of the data source.
        Friend Sub EnsureColumns()
            Dim ds = GridControl?.DataSource
            If ds Is Nothing OrElse GridControl.Initializing OrElse Not (Columns.Count = 0 OrElse mAutoColumns) Then Return
            Dim props = ListBindingHelper.GetListItemProperties(ds)
            If Columns.Count = props.Count AndAlso Columns.All(Function(c) props.Find(c.FieldName, False) IsNot Nothing) Then Return
            Dim b = mBuilding
            mBuilding = True
            Columns.Clear()
            For i = 0 To props.Count - 1
                Columns.Add(New GridColumn With {.FieldName = props(i).Name, .Caption = props(i).Name, .Name = "col" & props(i).Name, .VisibleIndex = i})
            Next
            mBuilding = b
            mAutoColumns = True
        End Sub

        ' Lays the DataGridView out from the columns (designer or made from the data source) and binds it.
        Friend Sub Build()
            Dim g = Grid, gc = GridControl
            If g Is Nothing OrElse gc.Initializing Then Return
            mBuilding = True
            Try
                EnsureColumns()
                Dim props = If(gc.DataSource Is Nothing, Nothing, ListBindingHelper.GetListItemProperties(gc.DataSource))
                Dim f = mFocused
                g.DataSource = Nothing
                g.Columns.Clear()
                g.ReadOnly = Not Editable
                g.SelectionMode = If(Editable, DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
                g.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                For Each c In VisibleColumns()
                    Dim dc As DataGridViewColumn
                    Dim look = TryCast(c.ColumnEdit, RepositoryItemLookUpEdit)
                    If TypeOf c.ColumnEdit Is RepositoryItemCheckEdit Then
                        dc = New DataGridViewCheckBoxColumn
                    ElseIf look IsNot Nothing Then
                        dc = New DataGridViewComboBoxColumn With {.CellTemplate = New LookUpCell, .DataSource = look.GetList, .ValueMember = look.ValueMember,
                            .DisplayMember = look.DisplayMember, .DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing}
                    ElseIf TypeOf c.ColumnEdit Is RepositoryItemPopupContainerEdit Then
                        dc = New DataGridViewButtonColumn With {.Text = "...", .UseColumnTextForButtonValue = True}
                    Else
                        dc = New DataGridViewTextBoxColumn With {.CellTemplate = New TextCell}
                    End If
                    If props IsNot Nothing AndAlso props.Find(c.FieldName, True) IsNot Nothing Then dc.DataPropertyName = props.Find(c.FieldName, True).Name
                    dc.HeaderText = c.Caption
                    dc.Tag = c
                    dc.Width = Math.Max(c.Width, 5)
                    dc.MinimumWidth = 5
                    dc.FillWeight = Math.Max(c.Width, 5)
                    dc.ReadOnly = Not c.OptionsColumn.AllowEdit OrElse c.OptionsColumn.ReadOnly OrElse dc.DataPropertyName = ""
                    If c.AppearanceCell.Options.UseBackColor Then dc.DefaultCellStyle.BackColor = c.AppearanceCell.BackColor
                    g.Columns.Add(dc)
                    dc.Frozen = IsFixed(c)
                Next
                g.DataSource = gc.DataSource
                ' The new-item row is a bar docked above the grid whatever NewItemRowPosition
                ' holds, so Bottom also shows it on top. The XtraGrid shows it as a row either
                ' above the first row or after the last.
                gc.NewRowBar.Visible = Editable AndAlso OptionsView.NewItemRowPosition <> NewItemRowPosition.None
                gc.Footer.Visible = OptionsView.ShowFooter
                gc.BandBar.Visible = TypeOf Me Is BandedGridView
                mFocused = f
            Finally
                mBuilding = False
            End Try
            ShowFocused()
            gc.Redraw()
        End Sub

        Friend Sub CellBeginEdit(e As DataGridViewCellCancelEventArgs)
            mPendingCell = New Point(e.ColumnIndex, e.RowIndex)
        End Sub
        ' Raises CellValueChanged for a value the user edited, once it is posted to the row.
        Friend Sub CellChanged(e As DataGridViewCellEventArgs)
            If mBuilding OrElse e.RowIndex < 0 OrElse mPendingCell <> New Point(e.ColumnIndex, e.RowIndex) Then Return
            mPendingCell = New Point(-1, -1)
            Dim c As GridColumn = Grid.Columns(e.ColumnIndex).Tag
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(e.RowIndex, c, GetRowCellValue(e.RowIndex, c)))
            GridControl.Redraw()
        End Sub
        Friend Sub FormatCell(e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim c As GridColumn = Grid.Columns(e.ColumnIndex).Tag
            Dim te = TryCast(c.ColumnEdit, RepositoryItemTextEdit)
            If TypeOf c.ColumnEdit Is RepositoryItemLookUpEdit Then
                e.Value = CType(c.ColumnEdit, RepositoryItemLookUpEdit).GetDisplayText(e.Value) : e.FormattingApplied = True
            ElseIf TypeOf Grid.Columns(e.ColumnIndex) Is DataGridViewTextBoxColumn AndAlso e.Value IsNot Nothing AndAlso Not IsDBNull(e.Value) Then
                If c.DisplayFormat.FormatString <> "" Then
                    e.Value = c.DisplayFormat.Format(e.Value) : e.FormattingApplied = True
                ElseIf te IsNot Nothing Then
                    e.Value = te.FormatValue(e.Value) : e.FormattingApplied = True
                End If
            End If
            For Each fc In FormatConditions
                ' Only the Equal condition is checked here, so NotEqual conditions never take
                ' effect, and only ForeColor and Font from the appearance are applied. The
                ' XtraGrid also evaluates NotEqual and applies the appearance's back colour.
                If fc.Condition = FormatConditionEnum.Equal AndAlso (fc.ApplyToRow OrElse fc.Column Is c) AndAlso SameValue(GetRowCellValue(e.RowIndex, fc.Column), fc.Value1) Then
                    If fc.Appearance.Options.UseForeColor Then e.CellStyle.ForeColor = fc.Appearance.ForeColor
                    If fc.Appearance.Options.UseFont AndAlso fc.Appearance.Font IsNot Nothing Then e.CellStyle.Font = fc.Appearance.Font
                End If
            Next
        End Sub
        Friend Sub ParseCell(e As DataGridViewCellParsingEventArgs)
            Dim c As GridColumn = Grid.Columns(e.ColumnIndex).Tag
            Dim te = TryCast(c.ColumnEdit, RepositoryItemTextEdit)
            Dim s = TryCast(e.Value, String)
            If s Is Nothing Then Return
            If e.DesiredType Is GetType(String) Then Return
            Dim v = If(te Is Nothing OrElse s.Trim = "", Nothing, te.ParseText(s))
            If s.Trim = "" OrElse (te IsNot Nothing AndAlso v Is Nothing) Then
                e.Value = DBNull.Value : e.ParsingApplied = True
            ElseIf te IsNot Nothing AndAlso te.Mask.MaskType <> Mask.MaskType.None Then
                e.Value = Convert.ChangeType(v, e.DesiredType) : e.ParsingApplied = True
            ElseIf e.DesiredType Is GetType(Decimal) OrElse e.DesiredType Is GetType(Double) Then
                Dim d As Decimal
                If Decimal.TryParse(s, Globalization.NumberStyles.Any, Nothing, d) Then e.Value = Convert.ChangeType(d, e.DesiredType) : e.ParsingApplied = True
            End If
        End Sub
        ' A popup-container column drops its PopupContainerControl down under the cell.
        Friend Sub CellContentClick(e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 Then Return
            Dim c As GridColumn = Grid.Columns(e.ColumnIndex).Tag
            Dim p = TryCast(c.ColumnEdit, RepositoryItemPopupContainerEdit)
            If p Is Nothing Then Return
            mFocused = e.RowIndex
            Dim ed As PopupContainerEdit = Nothing
            If Not mEditors.TryGetValue(p, ed) Then
                ed = New PopupContainerEdit(p)
                mEditors(p) = ed
            End If
            ed.EditValue = GetRowCellValue(e.RowIndex, c)
            ed.ShowPopupAt(Grid.RectangleToScreen(Grid.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)), Grid.FindForm)
        End Sub

        Private Function SummaryText(c As GridColumn) As String
            Dim si = c.SummaryItem, l = List
            If si.SummaryType = Data.SummaryItemType.None OrElse l Is Nothing Then Return ""
            Dim field = If(si.FieldName <> "", si.FieldName, c.FieldName)
            ' CDec turns every summarized value into a Decimal, so a Min, Max or Count over dates
            ' or text fails in this stub. The XtraGrid compares and counts such values.
            Dim vals = (From it In l.Cast(Of Object)() Let v = FieldValue(it, field) Where v IsNot Nothing AndAlso Not IsDBNull(v) Select CDec(v)).ToList
            Dim r As Object = Nothing
            Select Case si.SummaryType
                ' Summary types other than Sum, Average, Count, Min and Max leave r as Nothing and
                ' leave the footer cell empty. For a Custom summary the XtraGrid raises the view's
                ' CustomSummaryCalculate event instead.
                Case Data.SummaryItemType.Sum : r = vals.Sum
                Case Data.SummaryItemType.Average : r = If(vals.Count = 0, 0D, vals.Average)
                Case Data.SummaryItemType.Count : r = vals.Count
                Case Data.SummaryItemType.Min : r = If(vals.Count = 0, 0D, vals.Min)
                Case Data.SummaryItemType.Max : r = If(vals.Count = 0, 0D, vals.Max)
            End Select
            If si.DisplayFormat = "" Then Return r?.ToString
            Return String.Format(si.DisplayFormat, r)
        End Function
        Friend Sub PaintFooter(gr As Graphics)
            For Each dc As DataGridViewColumn In Grid.Columns
                Dim c As GridColumn = dc.Tag
                Dim r = Grid.GetColumnDisplayRectangle(dc.Index, False)
                If c.Summary.Count = 0 OrElse r.Width = 0 Then Continue For
                TextRenderer.DrawText(gr, SummaryText(c), Grid.Font, New Rectangle(r.X, 0, r.Width - 2, GridControl.Footer.Height - 2), Grid.ForeColor,
                    TextFormatFlags.Right Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
        End Sub
        Friend Overridable Sub PaintBands(gr As Graphics)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum
    Public Enum DrawFocusRectStyle
        CellFocus
        RowFocus
        None
    End Enum

    Public Class InitNewRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
    End Class
    Public Delegate Sub InitNewRowEventHandler(sender As Object, e As InitNewRowEventArgs)

    Public Class GridView
        Inherits ColumnView
        ''' <summary>
        ''' FocusRectStyle, CustomizationFormBounds and PaintStyleName are stored but never read in
        ''' this stub. In the XtraGrid, FocusRectStyle chooses how the focused cell or row is
        ''' outlined.
        ''' </summary>
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property CustomizationFormBounds As Rectangle
        Public Property PaintStyleName As String
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.BandedGrid
    Public Class BandedGridColumn
        Inherits GridColumn
        Friend OwnerBand As GridBand
        Public Property AutoFillDown As Boolean
        ''' <summary>
        ''' AutoFillDown and RowIndex are never read here, so each banded column sits in a single
        ''' header row. The XtraGrid uses RowIndex to stack a band's columns in several rows.
        ''' </summary>
        Public Property RowIndex As Integer
    End Class

    Public Class GridBandColumnCollection
        Inherits Collection(Of BandedGridColumn)
        Private ReadOnly mBand As GridBand
        Friend Sub New(band As GridBand)
            mBand = band
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BandedGridColumn)
            MyBase.InsertItem(index, item)
            item.OwnerBand = mBand
        End Sub
    End Class

    Public Class GridBand
        Inherits Component
        Public Property Name As String
        Public Property Caption As String
        Public Property Visible As Boolean = True
        Public Property Width As Integer
        Public Property MinWidth As Integer
        Public Property Fixed As FixedStyle
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property Columns As GridBandColumnCollection
        Public Sub New()
            Columns = New GridBandColumnCollection(Me)
        End Sub
    End Class

    ' Columns show band by band, in each band's column order; band captions head them.
    Public Class BandedGridView
        Inherits GridView
        Public ReadOnly Property Bands As New List(Of GridBand)
        Protected Overrides Function VisibleColumns() As IEnumerable(Of GridColumn)
            Return From b In Bands Where b.Visible From c In b.Columns Where c.Visible AndAlso Columns.Contains(c) Select CType(c, GridColumn)
        End Function
        Protected Overrides Function IsFixed(c As GridColumn) As Boolean
            Dim b = TryCast(c, BandedGridColumn)?.OwnerBand
            ' Only a band fixed Left freezes its columns here, and a band fixed Right scrolls with
            ' the rest. The XtraGrid keeps a Right band pinned at the right edge.
            Return b IsNot Nothing AndAlso b.Fixed = FixedStyle.Left
        End Function
        Friend Overrides Sub PaintBands(gr As Graphics)
            Dim g = GridControl.Grid
            For Each b In Bands
                Dim r = Rectangle.Empty
                For Each dc As DataGridViewColumn In g.Columns
                    If TryCast(dc.Tag, BandedGridColumn)?.OwnerBand Is b Then
                        Dim cr = g.GetColumnDisplayRectangle(dc.Index, False)
                        If cr.Width > 0 Then r = If(r.IsEmpty, cr, Rectangle.Union(r, cr))
                    End If
                Next
                If r.IsEmpty Then Continue For
                r = New Rectangle(r.X, 0, r.Width - 1, GridControl.BandBar.Height - 1)
                gr.DrawRectangle(SystemPens.ControlDark, r)
                TextRenderer.DrawText(gr, b.Caption, g.Font, r, g.ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' AdvBandedGridView adds nothing to BandedGridView in this stub. The XtraGrid's advanced
    ''' banded view lets columns be placed freely across several rows of a band.
    ''' </summary>
    Public Class AdvBandedGridView
        Inherits BandedGridView
    End Class
End Namespace
