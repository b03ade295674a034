' Stand-in for Crystal Reports: a report runs its stored procedure and the viewer shows title, parameters and rows.
Imports System.Data.SqlClient

Namespace CrystalDecisions.Shared
    Public Class ConnectionInfo
        Public Property ServerName As String
        Public Property DatabaseName As String
        Public Property UserID As String
        Public Property Password As String
    End Class

    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo
    End Class
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine
    ' A report states its Title, its table (Location names the stored procedure), its ParameterNames
    ' (those starting with @ go to the procedure, the others are only shown) and the HeaderFields
    ' shown once above the rows; every other column is a row column.
    Public Class ReportDocument
        Inherits System.ComponentModel.Component
        Public Title As String
        Public ParameterNames As String() = {}
        Public HeaderFields As String() = {}
        Public ReadOnly Property Database As New Database
        Friend ReadOnly Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Sub SetParameterValue(name As String, value As Object)
            If Not ParameterNames.Contains(name, StringComparer.OrdinalIgnoreCase) Then Throw New ArgumentException("Invalid parameter field name: " & name)
            Values(name) = value
        End Sub

        ' The report holds no open engine job here; closing lets its parameter values go.
        Public Sub Close()
            Values.Clear()
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New List(Of Table)
    End Class

    Public Class Table
        Public Property Location As String
        Public Property LogOnInfo As New CrystalDecisions.Shared.TableLogOnInfo

        Public Sub New(location As String)
            Me.Location = location
        End Sub

        Public Sub ApplyLogOnInfo(info As CrystalDecisions.Shared.TableLogOnInfo)
            LogOnInfo = info
        End Sub
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Enum ToolPanelViewType
        None
    End Enum

    Public Class CrystalReportViewer
        Inherits UserControl
        Public Property ActiveViewIndex As Integer
        ''' <summary>
        ''' Stored but never used by this stub's viewer, which has no group tree.
        ''' </summary>
        Public Property ShowGroupTreeButton As Boolean = True
        Public Property ToolPanelView As ToolPanelViewType
        Private ReadOnly lblTitle As New Label With {.Dock = DockStyle.Top, .Height = 28, .Font = New Font(FontFamily.GenericSansSerif, 12, FontStyle.Bold)}
        Private ReadOnly lblInfo As New Label With {.Dock = DockStyle.Top}
        Private WithEvents grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .BackgroundColor = Color.White}
        Private oSource As Object

        Public Sub New()
            BackColor = Color.White
            Controls.AddRange({grid, lblInfo, lblTitle})
        End Sub

        ''' <summary>
        ''' Assigning a report here runs it at once and shows plain rows in a grid, with the header
        ''' fields as text above. The Crystal Reports viewer renders the report's designed pages
        ''' instead.
        ''' </summary>
        Public Property ReportSource As Object
            Get
                Return oSource
            End Get
            Set(value As Object)
                oSource = value
                lblTitle.Text = value.Title
                Try
                    ShowRows(value, Run(value))
                Catch ex As Exception
                    grid.DataSource = Nothing
                    SetInfo({ex.Message})
                End Try
            End Set
        End Property

        ''' <summary>
        ''' Only the first table is read, and its Location is always run as a stored procedure.
        ''' Crystal Reports, by contrast, can read several tables, views or commands for one report.
        ''' </summary>
        Private Shared Function Run(rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument) As DataTable
            Dim t = rpt.Database.Tables(0), c = t.LogOnInfo.ConnectionInfo, dt As New DataTable
            Using cn As New SqlConnection(String.Format("Data Source={0};Initial Catalog={1};User ID={2};Password={3};Encrypt=False", c.ServerName, c.DatabaseName, c.UserID, c.Password))
                Dim cm As New SqlCommand(t.Location, cn) With {.CommandType = CommandType.StoredProcedure}
                For Each n In rpt.ParameterNames
                    If Not rpt.Values.ContainsKey(n) Then Throw New ArgumentException("Missing parameter value: " & n)
                    If n.StartsWith("@") Then cm.Parameters.AddWithValue(n, rpt.Values(n))
                Next
                Dim da As New SqlDataAdapter(cm)
                da.Fill(dt)
            End Using
            Return dt
        End Function

        Friend Sub ShowRows(rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument, dt As DataTable)
            Dim lines As New List(Of String) From {String.Join("    ", From n In rpt.ParameterNames Where Not n.StartsWith("@") Select n & ": " & Shown(rpt.Values(n)))}
            lines.AddRange(From f In rpt.HeaderFields Select f & ": " & If(dt.Rows.Count = 0, "", Shown(dt.Rows(0)(f))))
            SetInfo(lines)
            grid.DataSource = dt.DefaultView.ToTable(False, (From col As DataColumn In dt.Columns Where Not rpt.HeaderFields.Contains(col.ColumnName) Select col.ColumnName).ToArray)
        End Sub

        Private Sub SetInfo(lines As IEnumerable(Of String))
            lblInfo.Text = String.Join(vbCrLf, lines.Where(Function(s) s.Length > 0))
            lblInfo.Height = (lblInfo.Text.Split(vbLf).Length + 1) * lblInfo.Font.Height
        End Sub

        Private Shared Function Shown(v As Object) As String
            Return If(v Is Nothing OrElse IsDBNull(v), "", If(TypeOf v Is Date, CStr(v), v.ToString))
        End Function

        Private Sub grid_ColumnAdded(sender As Object, e As DataGridViewColumnEventArgs) Handles grid.ColumnAdded
            If e.Column.ValueType Is GetType(Decimal) Then e.Column.DefaultCellStyle.Format = "N2"
            If e.Column.ValueType Is GetType(Date) Then e.Column.DefaultCellStyle.Format = "d"
        End Sub
    End Class
End Namespace
