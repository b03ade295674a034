' Stand-in for the DevExpress tree list: a DataGridView that nests its DataSource's rows by KeyFieldName and ParentFieldName.
Imports System.ComponentModel
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTreeList.Columns
    Public Class TreeListOptionsColumn
        Public Property AllowEdit As Boolean = True
    End Class

    Public Class TreeListColumn
        Inherits Component
        Public ReadOnly Property AppearanceCell As New Utils.AppearanceObject
        Public ReadOnly Property Format As New Utils.FormatInfo
        Public ReadOnly Property OptionsColumn As New TreeListOptionsColumn
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property Name As String = ""
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer = 75
        Public Property ColumnEdit As XtraEditors.Repository.RepositoryItem
    End Class
End Namespace

Namespace DevExpress.XtraTreeList.Nodes
    Public Class TreeListNode
        Friend ReadOnly Row As DataRow, Nodes As New List(Of TreeListNode)
        Friend Parent As TreeListNode, Level As Integer, Expanded As Boolean, GridRow As DataGridViewRow
        Friend Sub New(row As DataRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property HasChildren As Boolean
            Get
                Return Nodes.Count > 0
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraTreeList
    Public Class FocusedNodeChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldNode As TreeListNode
        Public ReadOnly Property Node As TreeListNode
        Public Sub New(oldNode As TreeListNode, node As TreeListNode)
            Me.OldNode = oldNode : Me.Node = node
        End Sub
    End Class

    Public Class TreeListOptionsView
        Public Property AutoWidth As Boolean = True
        Public Property EnableAppearanceOddRow As Boolean
        Public Property ShowHorzLines As Boolean = True
        Public Property ShowIndentAsRowStyle As Boolean
        Public Property ShowIndicator As Boolean = True
        Public Property ShowRoot As Boolean = True
        Public Property ShowVertLines As Boolean = True
    End Class

    Public Class TreeListOptionsPrint
        Public Property UsePrintStyles As Boolean
    End Class

    Public Class TreeList
        Inherits Control
        Implements ISupportInitialize
        Public ReadOnly Property Columns As New List(Of TreeListColumn)
        Public ReadOnly Property RepositoryItems As New List(Of XtraEditors.Repository.RepositoryItem)
        ''' <summary>
        ''' ShowRoot and ShowIndentAsRowStyle are stored but never read, so root expand boxes and
        ''' indents are drawn the same whatever they hold; in DevExpress, setting ShowRoot to False
        ''' removes the tree lines and expand buttons at the root level.
        ''' </summary>
        Public ReadOnly Property OptionsView As New TreeListOptionsView
        Public ReadOnly Property OptionsPrint As New TreeListOptionsPrint
        Public Property KeyFieldName As String = "ID"
        Public Property ParentFieldName As String = "ParentID"
        Public Event FocusedNodeChanged(sender As Object, e As FocusedNodeChangedEventArgs)
        Public Event ShowingEditor(sender As Object, e As CancelEventArgs)
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .BackgroundColor = SystemColors.Window, .AllowUserToResizeRows = False}
        Private ReadOnly allNodes As New List(Of TreeListNode)
        Private src As Object, focusNode As TreeListNode, loading As Boolean
        Private Const Indent = 16

        Public Sub New()
            Controls.Add(grid)
            AddHandler grid.CurrentCellChanged, Sub() SetFocused(If(grid.CurrentRow Is Nothing, Nothing, CType(grid.CurrentRow.Tag, TreeListNode)))
            AddHandler grid.CellBeginEdit, Sub(s, e)
                                               SetFocused(CType(grid.Rows(e.RowIndex).Tag, TreeListNode))
                                               Dim c As New CancelEventArgs
                                               RaiseEvent ShowingEditor(Me, c)
                                               e.Cancel = c.Cancel
                                           End Sub
            AddHandler grid.CurrentCellDirtyStateChanged, Sub() If TypeOf grid.CurrentCell Is DataGridViewCheckBoxCell AndAlso grid.IsCurrentCellDirty Then grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
            ' Mono's check box cell ticks itself even when ShowingEditor cancels the edit: show the value again.
            AddHandler grid.CellContentClick, Sub(s, e)
                                                  Dim cell = If(e.RowIndex < 0, Nothing, TryCast(grid(e.ColumnIndex, e.RowIndex), IDataGridViewEditingCell))
                                                  If cell Is Nothing OrElse grid.IsCurrentCellInEditMode Then Return
                                                  cell.EditingCellValueChanged = False
                                                  grid.InvalidateCell(e.ColumnIndex, e.RowIndex)
                                              End Sub
            AddHandler grid.CellValueChanged, AddressOf CellChanged
            AddHandler grid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler grid.CellPainting, AddressOf CellPainting
            AddHandler grid.CellMouseClick, AddressOf CellClick
        End Sub

        Public ReadOnly Property FocusedNode As TreeListNode
            Get
                Return focusNode
            End Get
        End Property

        ''' <summary>
        ''' Only a DataTable or DataView is read. Columns and OptionsView are applied only in the
        ''' rebuild this setter runs, so later changes to them show only once DataSource is assigned
        ''' again; DevExpress TreeList also binds other list sources and applies column and option
        ''' changes at once.
        ''' </summary>
        Public Property DataSource As Object
            Get
                Return src
            End Get
            Set(value As Object)
                src = value
                Rebuild()
            End Set
        End Property

        Public Sub ExpandAll()
            allNodes.ForEach(Sub(n) n.Expanded = True)
            UpdateVisibility()
        End Sub

        Private Sub SetFocused(n As TreeListNode)
            If n Is focusNode Then Return
            Dim old = focusNode
            focusNode = n
            RaiseEvent FocusedNodeChanged(Me, New FocusedNodeChangedEventArgs(old, n))
        End Sub

        Private Sub Rebuild()
            loading = True
            grid.Rows.Clear() : grid.Columns.Clear() : allNodes.Clear()
            focusNode = Nothing
            Dim view = If(TryCast(src, DataView), TryCast(src, DataTable)?.DefaultView)
            If view Is Nothing Then loading = False : Return
            Dim t = view.Table, ov = OptionsView
            grid.RowHeadersVisible = ov.ShowIndicator
            grid.CellBorderStyle = If(ov.ShowHorzLines OrElse ov.ShowVertLines, DataGridViewCellBorderStyle.Single, DataGridViewCellBorderStyle.None)
            grid.AutoSizeColumnsMode = If(ov.AutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            If ov.EnableAppearanceOddRow Then grid.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(242, 245, 250)
            For Each c In Columns.Where(Function(x) x.Visible).OrderBy(Function(x) x.VisibleIndex)
                Dim dc = t.Columns(c.FieldName)
                ' Only a check editor or a Boolean field gives a check box cell. Every other
                ' ColumnEdit becomes a plain text cell, and AppearanceCell is never applied,
                ' whereas DevExpress edits and draws each cell with the column's repository item
                ' and appearance.
                Dim check = TypeOf c.ColumnEdit Is XtraEditors.Repository.RepositoryItemCheckEdit OrElse (dc IsNot Nothing AndAlso dc.DataType Is GetType(Boolean))
                Dim gc As DataGridViewColumn = If(check, New DataGridViewCheckBoxColumn, New DataGridViewTextBoxColumn)
                If FormatOf(c).StartsWith("p", StringComparison.OrdinalIgnoreCase) Then gc.CellTemplate = New PercentCell
                gc.HeaderText = c.Caption : gc.Width = c.Width : gc.Tag = c : gc.SortMode = DataGridViewColumnSortMode.NotSortable
                gc.ReadOnly = dc Is Nothing OrElse dc.ReadOnly OrElse Not c.OptionsColumn.AllowEdit
                If dc IsNot Nothing Then gc.ValueType = dc.DataType
                gc.DefaultCellStyle.Format = FormatOf(c)
                grid.Columns.Add(gc)
            Next
            Dim byKey As New Dictionary(Of Object, TreeListNode)
            For Each v As DataRowView In view
                Dim n As New TreeListNode(v.Row)
                allNodes.Add(n)
                Dim k = v.Row(KeyFieldName)
                If Not IsDBNull(k) AndAlso Not byKey.ContainsKey(k) Then byKey(k) = n
            Next
            Dim roots As New List(Of TreeListNode)
            For Each n In allNodes
                Dim pk = n.Row(ParentFieldName), p As TreeListNode = Nothing
                If Not IsDBNull(pk) AndAlso byKey.TryGetValue(pk, p) AndAlso p IsNot n Then
                    p.Nodes.Add(n) : n.Parent = p
                Else
                    roots.Add(n)
                End If
            Next
            AddRows(roots, 0)
            UpdateVisibility()
            loading = False
        End Sub

        Private Sub AddRows(list As List(Of TreeListNode), level As Integer)
            For Each n In list
                n.Level = level
                n.GridRow = grid.Rows(grid.Rows.Add(grid.Columns.Cast(Of DataGridViewColumn).Select(
                    Function(gc) If(n.Row.Table.Columns.Contains(CType(gc.Tag, TreeListColumn).FieldName), n.Row(CType(gc.Tag, TreeListColumn).FieldName), Nothing)).ToArray()))
                n.GridRow.Tag = n
                AddRows(n.Nodes, level + 1)
            Next
        End Sub

        Private Sub UpdateVisibility()
            grid.CurrentCell = Nothing
            For Each n In allNodes
                Dim p = n.Parent, show = True
                While p IsNot Nothing AndAlso show
                    show = p.Expanded : p = p.Parent
                End While
                n.GridRow.Visible = show
            Next
            grid.Invalidate()
        End Sub

        Private Shared Function FormatOf(c As TreeListColumn) As String
            Dim f = c.Format.FormatString
            If f = "" AndAlso c.ColumnEdit IsNot Nothing Then f = c.ColumnEdit.DisplayFormat.FormatString
            Return f
        End Function

        ' Edits go straight into the DataRow, so GetChanges(Modified) finds them; an unchanged value leaves the row as it is.
        Private Sub CellChanged(sender As Object, e As DataGridViewCellEventArgs)
            If loading OrElse e.RowIndex < 0 Then Return
            Dim n = CType(grid.Rows(e.RowIndex).Tag, TreeListNode)
            Dim f = CType(grid.Columns(e.ColumnIndex).Tag, TreeListColumn).FieldName
            Dim v = If(grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, DBNull.Value)
            If Not Equals(v, n.Row(f)) Then n.Row(f) = v
        End Sub

        Private Sub CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex <> 0 Then Return
            Dim n = CType(grid.Rows(e.RowIndex).Tag, TreeListNode)
            e.CellStyle.Padding = New Padding((n.Level + 1) * Indent, 0, 0, 0)
            e.Paint(e.CellBounds, DataGridViewPaintParts.All)
            If n.HasChildren Then
                Dim r As New Rectangle(e.CellBounds.X + n.Level * Indent + 3, e.CellBounds.Y + (e.CellBounds.Height - 9) \ 2, 8, 8)
                e.Graphics.DrawRectangle(Pens.Gray, r)
                e.Graphics.DrawLine(Pens.Black, r.X + 2, r.Y + 4, r.Right - 2, r.Y + 4)
                If Not n.Expanded Then e.Graphics.DrawLine(Pens.Black, r.X + 4, r.Y + 2, r.X + 4, r.Bottom - 2)
            End If
            e.Handled = True
        End Sub

        Private Sub CellClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex <> 0 Then Return
            Dim n = CType(grid.Rows(e.RowIndex).Tag, TreeListNode)
            If n.HasChildren AndAlso e.X < (n.Level + 1) * Indent Then n.Expanded = Not n.Expanded : UpdateVisibility()
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing here; in DevExpress they suspend and then resume the
        ''' tree list's updates during initialization.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' A percent format shows 0.25 as 25.00 %, so a typed 25 or 25 % is stored as 0.25.
        Private Class PercentCell
            Inherits DataGridViewTextBoxCell
            Public Overrides Function ParseFormattedValue(v As Object, style As DataGridViewCellStyle, fc As TypeConverter, vc As TypeConverter) As Object
                Dim d As Decimal
                If Not Decimal.TryParse(CStr(v).Replace("%", "").Trim(), d) Then Return MyBase.ParseFormattedValue(v, style, fc, vc)
                Return Convert.ChangeType(d / 100D, If(ValueType, GetType(Decimal)))
            End Function
        End Class
    End Class
End Namespace
