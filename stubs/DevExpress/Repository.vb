' Stand-in for the DevExpress repository items (editor settings shared by editors, grids and trees) and editor helper types.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Private mReadOnly As Boolean
        Friend Event PropertiesChanged As EventHandler
        Public Property Name As String
        Public Property AutoHeight As Boolean = True
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Property [ReadOnly] As Boolean
            Get
                Return mReadOnly
            End Get
            Set(value As Boolean)
                mReadOnly = value : OnChanged()
            End Set
        End Property
        Protected Sub OnChanged()
            RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub
        ''' <summary>
        ''' BeginInit has an empty body in this stub, so nothing is held back between BeginInit and
        ''' EndInit: the ReadOnly and DataSource setters still raise PropertiesChanged at once, and
        ''' EndInit raises it once more. DevExpress instead marks the item as loading until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            OnChanged()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public ReadOnly Property Mask As New Mask.MaskProperties
        Public Property PasswordChar As Char
        Friend Function FormatValue(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If DisplayFormat.FormatType <> FormatType.None AndAlso DisplayFormat.FormatString <> "" Then Return DisplayFormat.Format(v)
            If Mask.MaskType <> XtraEditors.Mask.MaskType.None AndAlso Mask.EditMask <> "" AndAlso TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(Mask.EditMask, Nothing)
            Return v.ToString
        End Function
        Friend Function ParseText(s As String) As Object
            Select Case Mask.MaskType
                Case XtraEditors.Mask.MaskType.Numeric
                    Dim d As Decimal
                    Dim t = s.Replace(Globalization.NumberFormatInfo.CurrentInfo.CurrencySymbol, "").Replace("%", "").Trim
                    If Not Decimal.TryParse(t, Globalization.NumberStyles.Any, Nothing, d) Then Return 0D
                    Return If(Mask.EditMask.ToLower.StartsWith("p"), d / 100, d)
                Case XtraEditors.Mask.MaskType.DateTime
                    Dim d As Date
                    If Date.TryParse(s, d) Then Return d
                    Return Nothing
            End Select
            Return s
        End Function
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItem
        Public ReadOnly Property VistaTimeProperties As New RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Public Property Caption As String = ""
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItem
        Private mDataSource As Object
        Public ReadOnly Property Columns As New LookUpColumnInfoCollection
        Public Property DisplayMember As String = ""
        Public Property ValueMember As String = ""
        Public Property DropDownRows As Integer = 7
        Public Property NullText As String = ""
        Public Property PopupWidth As Integer
        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                mDataSource = value : OnChanged()
            End Set
        End Property
        Friend Function GetList() As IList
            If mDataSource Is Nothing Then Return Nothing
            Return TryCast(ListBindingHelper.GetList(mDataSource), IList)
        End Function
        Friend Function GetItemByValue(v As Object) As Object
            Dim l = GetList()
            If l Is Nothing OrElse v Is Nothing OrElse IsDBNull(v) Then Return Nothing
            For Each it In l
                If SameValue(FieldValue(it, ValueMember), v) Then Return it
            Next
            Return Nothing
        End Function
        Friend Function GetDisplayText(v As Object) As String
            Dim it = GetItemByValue(v)
            If it Is Nothing Then Return NullText
            Dim d = FieldValue(it, DisplayMember)
            Return If(d Is Nothing OrElse IsDBNull(d), "", d.ToString)
        End Function
    End Class

    Public Class RepositoryItemPopupContainerEdit
        Inherits RepositoryItem
        Public Property PopupControl As PopupContainerControl
        Public Event QueryPopUp As CancelEventHandler
        Public Event QueryResultValue As QueryResultValueEventHandler
        Friend Function RaiseQueryPopUp(sender As Object) As Boolean
            Dim e As New CancelEventArgs
            RaiseEvent QueryPopUp(sender, e)
            Return Not e.Cancel
        End Function
        Friend Sub RaiseQueryResultValue(sender As Object, e As QueryResultValueEventArgs)
            RaiseEvent QueryResultValue(sender, e)
        End Sub
    End Class

    Friend Module ListValues
        Public Function FieldValue(item As Object, field As String) As Object
            If item Is Nothing OrElse String.IsNullOrEmpty(field) Then Return Nothing
            Dim drv = TryCast(item, DataRowView)
            If drv IsNot Nothing Then Return If(drv.Row.Table.Columns.Contains(field), drv(field), Nothing)
            Dim p = TypeDescriptor.GetProperties(item).Find(field, True)
            Return If(p Is Nothing, Nothing, p.GetValue(item))
        End Function
        Public Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse IsDBNull(a) OrElse b Is Nothing OrElse IsDBNull(b) Then Return False
            Return a.Equals(b) OrElse String.Equals(a.ToString, b.ToString, StringComparison.OrdinalIgnoreCase)
        End Function
    End Module
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Ellipsis
        Glyph
        Combo
        DropDown
    End Enum
    Public Enum BorderStyles
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
        [Default]
    End Enum
    Public Class EditorButton
        Public Property Kind As ButtonPredefines
        Public Sub New()
            Kind = ButtonPredefines.Ellipsis
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
    End Class
    Public Class EditorButtonCollection
        Inherits List(Of EditorButton)
    End Class
    Public Class LookUpColumnInfo
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Integer
        Public Property Visible As Boolean = True
        Public ReadOnly Property FormatInfo As New FormatInfo
        Public Property Alignment As HorzAlignment
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String, visible As Boolean, alignment As HorzAlignment)
            Me.FieldName = fieldName : Me.Caption = caption : Me.Width = width : Me.Visible = visible : Me.Alignment = alignment
            FormatInfo.FormatType = formatType : FormatInfo.FormatString = formatString
        End Sub
    End Class
    Public Class LookUpColumnInfoCollection
        Inherits List(Of LookUpColumnInfo)
    End Class
    Public Class QueryResultValueEventArgs
        Inherits EventArgs
        Public Property Value As Object
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
    End Class
    Public Delegate Sub QueryResultValueEventHandler(sender As Object, e As QueryResultValueEventArgs)
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        DateTime
        Numeric
        RegEx
        Simple
    End Enum
    Public Class MaskProperties
        Public Property MaskType As MaskType
        Public Property EditMask As String = ""
    End Class
End Namespace
