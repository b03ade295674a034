' Stand-in for the DevExpress XtraEditors controls the forms use, built on Windows Forms controls.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class XtraForm
        Inherits Form
        Public Property BackgroundImageStore As Image
            Get
                Return BackgroundImage
            End Get
            Set(value As Image)
                BackgroundImage = value
            End Set
        End Property
        Public Property BackgroundImageLayoutStore As ImageLayout
            Get
                Return BackgroundImageLayout
            End Get
            Set(value As ImageLayout)
                BackgroundImageLayout = value
            End Set
        End Property
    End Class

    Public Class LabelControl
        Inherits Label
        ''' <summary>
        ''' Appearance is kept but never applied to the label's font or colours, unlike the
        ''' DevExpress LabelControl.
        ''' </summary>
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New()
            AutoSize = True
        End Sub
    End Class

    Public Class SimpleButton
        Inherits Button
        ''' <summary>
        ''' ButtonStyle and LookAndFeel are accepted but do not change how this button is drawn.
        ''' </summary>
        Public Property ButtonStyle As BorderStyles
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel(Me)
        ' Raises Click even while the form is still loading and not yet visible.
        Public Shadows Sub PerformClick()
            If Enabled Then OnClick(EventArgs.Empty)
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Enum SplitFixedPanel
        None
        Panel1
        Panel2
    End Enum

    Public Class SplitGroupPanel
        Inherits Panel
        ''' <summary>
        ''' Both are stored only; the panel draws no caption or border from them.
        ''' </summary>
        Public Shadows Property BorderStyle As BorderStyles
        Public Property ShowCaption As Boolean
    End Class

    Public Class SplitContainerControl
        Inherits PanelControl
        Public ReadOnly Property Panel1 As New SplitGroupPanel With {.Dock = DockStyle.Left, .Width = 200}
        Public ReadOnly Property Panel2 As New SplitGroupPanel With {.Dock = DockStyle.Fill}
        ''' <summary>
        ''' FixedPanel is stored but ignored: Panel1 is always the left panel and SplitterPosition
        ''' is always its width. In DevExpress, SplitterPosition is measured from the fixed panel.
        ''' </summary>
        Public Property FixedPanel As SplitFixedPanel
        Public Sub New()
            Controls.AddRange(New Control() {Panel2, New Splitter With {.Dock = DockStyle.Left}, Panel1})
        End Sub
        Public Property SplitterPosition As Integer
            Get
                Return Panel1.Width
            End Get
            Set(value As Integer)
                Panel1.Width = value
            End Set
        End Property
    End Class

    ' Base of the value editors: hosts one Windows Forms control and keeps EditValue.
    Public Class BaseEdit
        Inherits Control
        Protected mValue As Object
        Protected mShowing As Boolean
        Protected mProps As RepositoryItem
        Protected Inner As Control
        ''' <summary>
        ''' Only EditValueChanged is raised. There is no EditValueChanging event, through which
        ''' DevExpress lets a handler cancel a change.
        ''' </summary>
        Public Event EditValueChanged As EventHandler

        Protected Sub Host(p As RepositoryItem, c As Control)
            mProps = p : Inner = c
            c.Dock = DockStyle.Fill
            Controls.Add(c)
            AddHandler c.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler c.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler p.PropertiesChanged, Sub(s, e) ApplyProperties()
        End Sub
        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return mProps
            End Get
        End Property
        Public Property EditValue As Object
            Get
                Return mValue
            End Get
            Set(value As Object)
                If Object.Equals(value, mValue) Then Return
                mValue = value
                ShowValue()
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
        ' A value the user typed or picked: the control already shows it.
        Protected Sub SetUserValue(v As Object)
            If mShowing OrElse Object.Equals(v, mValue) Then Return
            mValue = v
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub
        Protected Sub ShowValue()
            mShowing = True
            Try
                Display()
            Finally
                mShowing = False
            End Try
        End Sub
        Protected Overridable Sub Display()
        End Sub
        Protected Overridable Sub ApplyProperties()
            ShowValue()
        End Sub
        Public Overrides Property Text As String
            Get
                Return If(mValue Is Nothing OrElse IsDBNull(mValue), "", mValue.ToString)
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ApplyProperties()
        End Sub
        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 20)
            End Get
        End Property
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Inner?.Focus()
        End Sub
    End Class

    Public Class TextEdit
        Inherits BaseEdit
        Protected Box As New TextBox
        Public Sub New()
            Host(New RepositoryItemTextEdit, Box)
            AddHandler Box.TextChanged, Sub() SetUserValue(Properties.ParseText(Box.Text))
            ' Unlike a DevExpress mask, typing is not restricted here. The text is only redrawn
            ' from the parsed value when the user leaves the box.
            AddHandler Box.Leave, Sub() If Properties.Mask.MaskType <> Mask.MaskType.None Then ShowValue()
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return mProps
            End Get
        End Property
        Protected Overrides Sub Display()
            Box.Text = Properties.FormatValue(mValue)
        End Sub
        Protected Overrides Sub ApplyProperties()
            Box.ReadOnly = Properties.ReadOnly
            If Properties.PasswordChar <> Nothing Then Box.PasswordChar = Properties.PasswordChar
            MyBase.ApplyProperties()
        End Sub
        Public Overrides Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                EditValue = Properties.ParseText(value)
            End Set
        End Property
    End Class

    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            Box.Multiline = True
            Box.ScrollBars = ScrollBars.Vertical
        End Sub
    End Class

    ' A text box that takes a typed date (empty for no date) when the user leaves it or presses Enter.
    Public Class DateEdit
        Inherits BaseEdit
        ''' <summary>
        ''' There is no calendar drop-down as in the DevExpress DateEdit; a date can only be typed.
        ''' </summary>
        Private Box As New TextBox
        Public Sub New()
            Host(New RepositoryItemDateEdit, Box)
            AddHandler Box.Leave, Sub() TakeText()
            AddHandler Box.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter Then TakeText()
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return mProps
            End Get
        End Property
        ' Text that is no date gives the value back.
        Private Sub TakeText()
            If Box.Text.Trim = "" Then
                SetUserValue(Nothing)
            ElseIf IsDate(Box.Text) Then
                SetUserValue(CDate(Box.Text).Date)
            End If
            ShowValue()
        End Sub
        Protected Overrides Sub Display()
            Box.Text = Text
        End Sub
        Protected Overrides Sub ApplyProperties()
            Box.ReadOnly = Properties.ReadOnly
            MyBase.ApplyProperties()
        End Sub
        Public Overrides Property Text As String
            Get
                Return If(IsDate(mValue), CDate(mValue).ToString("d"), "")
            End Get
            Set(value As String)
                EditValue = If(IsDate(value), CType(CDate(value), Object), Nothing)
            End Set
        End Property
    End Class

    Public Class CheckEdit
        Inherits BaseEdit
        Private Box As New CheckBox
        Public Sub New()
            Host(New RepositoryItemCheckEdit, Box)
            mValue = False
            AddHandler Box.CheckedChanged, Sub() SetUserValue(Box.Checked)
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return mProps
            End Get
        End Property
        Public Property Checked As Boolean
            Get
                Return Box.Checked
            End Get
            Set(value As Boolean)
                EditValue = value
            End Set
        End Property
        Protected Overrides Sub Display()
            Box.Checked = Not (mValue Is Nothing OrElse IsDBNull(mValue)) AndAlso CBool(mValue)
        End Sub
        Protected Overrides Sub ApplyProperties()
            Box.Text = Properties.Caption
            Box.AutoCheck = Not Properties.ReadOnly
        End Sub
    End Class

    ' A drop-down list of Properties.DataSource: EditValue is the ValueMember, Text the DisplayMember.
    Public Class LookUpEdit
        Inherits PopupBaseEdit
        ''' <summary>
        ''' This is a fixed drop-down list, so text cannot be typed to search it, unlike the
        ''' DevExpress LookUpEdit, which finds items as the user types.
        ''' </summary>
        Private Box As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .DrawMode = DrawMode.OwnerDrawFixed}
        Private mList As IBindingList
        Public Sub New()
            Host(New RepositoryItemLookUpEdit, Box)
            AddHandler Box.SelectedIndexChanged, Sub() If Box.SelectedIndex >= 0 Then SetUserValue(FieldValue(Box.SelectedItem.Item, Properties.ValueMember))
            AddHandler Box.DrawItem, AddressOf DrawItem
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return mProps
            End Get
        End Property
        Public Overrides Property Text As String
            Get
                Return Properties.GetDisplayText(mValue)
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property
        Public Function GetSelectedDataRow() As Object
            Dim it = Properties.GetItemByValue(mValue)
            Return If(TypeOf it Is DataRowView, CType(it, DataRowView).Row, it)
        End Function
        Protected Overrides Sub ApplyProperties()
            Box.Enabled = Not Properties.ReadOnly
            Box.MaxDropDownItems = Math.Max(1, Properties.DropDownRows)
            Dim w = 0
            For Each c In Properties.Columns
                If c.Visible Then w += c.Width
            Next
            Box.DropDownWidth = Math.Max(Math.Max(Width, 1), Math.Max(Properties.PopupWidth, w))
            Dim l = TryCast(Properties.GetList(), IBindingList)
            If l IsNot mList Then
                If mList IsNot Nothing Then RemoveHandler mList.ListChanged, AddressOf ListChanged
                mList = l
                If l IsNot Nothing Then AddHandler l.ListChanged, AddressOf ListChanged
            End If
            ListChanged(Nothing, Nothing)
        End Sub
        Private Sub ListChanged(sender As Object, e As ListChangedEventArgs)
            mShowing = True
            Try
                Box.Items.Clear()
                Dim l = Properties.GetList()
                If l IsNot Nothing Then
                    For Each it In l
                        Box.Items.Add(New LookUpItem With {.Item = it, .Owner = Properties})
                    Next
                End If
            Finally
                mShowing = False
            End Try
            ShowValue()
        End Sub
        Protected Overrides Sub Display()
            Dim it = Properties.GetItemByValue(mValue)
            Dim i = Box.Items.Count - 1
            Do While i >= 0 AndAlso Box.Items(i).Item IsNot it
                i -= 1
            Loop
            Box.SelectedIndex = If(it Is Nothing, -1, i)
        End Sub
        Private Sub DrawItem(sender As Object, e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then
                Dim it As LookUpItem = Box.Items(e.Index)
                Dim x = e.Bounds.X
                If (e.State And DrawItemState.ComboBoxEdit) <> 0 OrElse Not Box.DroppedDown OrElse Properties.Columns.Count = 0 Then
                    TextRenderer.DrawText(e.Graphics, it.ToString, e.Font, e.Bounds, e.ForeColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
                Else
                    ' Column widths are shares of the drop-down's width.
                    Dim total = Math.Max(1, Properties.Columns.Where(Function(c) c.Visible).Sum(Function(c) c.Width))
                    For Each c In Properties.Columns
                        If Not c.Visible Then Continue For
                        Dim r As New Rectangle(x, e.Bounds.Y, c.Width * e.Bounds.Width \ total, e.Bounds.Height)
                        TextRenderer.DrawText(e.Graphics, c.FormatInfo.Format(FieldValue(it.Item, c.FieldName)), e.Font, r, e.ForeColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                        x += r.Width
                    Next
                End If
            End If
            e.DrawFocusRectangle()
        End Sub
        Private Class LookUpItem
            Public Item As Object
            Public Owner As RepositoryItemLookUpEdit
            Public Overrides Function ToString() As String
                Dim d = FieldValue(Item, Owner.DisplayMember)
                Return If(d Is Nothing OrElse IsDBNull(d), "", d.ToString)
            End Function
        End Class
    End Class

    ' An editor that can drop down a PopupContainerControl under itself (or under a grid cell).
    Public Class PopupBaseEdit
        Inherits BaseEdit
        Private mDrop As Form
        Private mHome As Control
        Private mDock As DockStyle
        Private mSize As Size
        Private mFilter As OutsideClick
        ' A mouse press outside the drop-down closes it without a result.
        Private Class OutsideClick
            Implements IMessageFilter
            Public Edit As PopupBaseEdit
            Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
                If (m.Msg = &H201 OrElse m.Msg = &H204 OrElse m.Msg = &HA1) AndAlso Edit.mDrop IsNot Nothing AndAlso Not Edit.mDrop.Bounds.Contains(Control.MousePosition) Then
                    Edit.mDrop.BeginInvoke(New MethodInvoker(Sub() Edit.ClosePopupCore(False)))
                End If
                Return False
            End Function
        End Class
        Friend Sub ShowPopupAt(r As Rectangle, owner As Form)
            Dim p = TryCast(mProps, RepositoryItemPopupContainerEdit)
            If p Is Nothing OrElse p.PopupControl Is Nothing OrElse mDrop IsNot Nothing Then Return
            If Not p.RaiseQueryPopUp(Me) Then Return
            Dim pc = p.PopupControl
            mHome = pc.Parent : mDock = pc.Dock : mSize = pc.Size
            mDrop = New Form With {.FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual}
            If owner IsNot Nothing Then mDrop.BindingContext = owner.BindingContext
            mDrop.Location = New Point(r.Left, r.Bottom)
            mDrop.ClientSize = mSize
            mHome?.Controls.Remove(pc)
            pc.Dock = DockStyle.Fill
            mDrop.Controls.Add(pc)
            pc.Visible = True
            pc.OwnerEdit = Me
            AddHandler mDrop.Deactivate, Sub() ClosePopupCore(False)
            AddHandler mDrop.FormClosed, Sub() ClosePopupCore(False)
            mFilter = New OutsideClick With {.Edit = Me}
            Application.AddMessageFilter(mFilter)
            mDrop.Show(If(owner?.MdiParent, owner))
            For Each g In pc.Controls.OfType(Of XtraGrid.GridControl)
                g.BeginInvoke(New MethodInvoker(Sub() g.View?.ShowFocused()))
            Next
        End Sub
        Public Sub ShowPopup()
            ShowPopupAt(RectangleToScreen(ClientRectangle), FindForm)
        End Sub
        ' Closes the drop-down and accepts it: QueryResultValue is raised.
        Public Sub ClosePopup()
            ClosePopupCore(True)
        End Sub
        Private Sub ClosePopupCore(accept As Boolean)
            If mDrop Is Nothing Then Return
            Dim d = mDrop : mDrop = Nothing
            Application.RemoveMessageFilter(mFilter)
            Dim p As RepositoryItemPopupContainerEdit = mProps
            Dim pc = p.PopupControl
            pc.OwnerEdit = Nothing
            pc.Visible = False
            d.Controls.Remove(pc)
            pc.Dock = mDock : pc.Size = mSize
            If mHome IsNot Nothing AndAlso Not mHome.IsDisposed Then mHome.Controls.Add(pc)
            d.Close() : d.Dispose()
            If accept Then
                Dim e As New QueryResultValueEventArgs(mValue)
                p.RaiseQueryResultValue(Me, e)
                EditValue = e.Value
            End If
        End Sub
    End Class

    Public Class PopupContainerEdit
        Inherits PopupBaseEdit
        Private Box As New TextBox With {.ReadOnly = True}
        Public Sub New()
            Me.New(New RepositoryItemPopupContainerEdit)
        End Sub
        Friend Sub New(p As RepositoryItemPopupContainerEdit)
            Host(p, Box)
            Dim b As New Button With {.Text = "...", .Dock = DockStyle.Right, .Width = 22}
            AddHandler b.Click, Sub() ShowPopup()
            Controls.Add(b)
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemPopupContainerEdit
            Get
                Return mProps
            End Get
        End Property
        Protected Overrides Sub Display()
            Box.Text = Text
        End Sub
    End Class

    ' The panel a PopupContainerEdit drops down; hidden on its form until then.
    Public Class PopupContainerControl
        Inherits PanelControl
        Public Property OwnerEdit As PopupContainerEdit
        Public Sub New()
            Visible = False
        End Sub
    End Class
End Namespace
