' Stand-in for the DevExpress.Utils and DevExpress.Data types the forms use (formats, appearance, enums).
Namespace DevExpress.Utils
    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum
    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum
    Public Enum Locations
        [Default]
        Left
        Top
        Right
        Bottom
    End Enum

    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
        ''' <summary>
        ''' FormatType is never read, so FormatString is applied to any IFormattable value;
        ''' DevExpress applies FormatString only when FormatType is Numeric, DateTime or Custom.
        ''' </summary>
        Public Function Format(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If FormatString <> "" AndAlso (TypeOf v Is IFormattable) Then
                If FormatString.Contains("{") Then Return String.Format(FormatString, v)
                Return CType(v, IFormattable).ToString(FormatString, Nothing)
            End If
            Return v.ToString
        End Function
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property WordWrap As WordWrap
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class AppearanceObject
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum
End Namespace
