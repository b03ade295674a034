Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Xunit

' Starts the SQL Server stand-in on a fresh database made from the schema and sample data, points
' DBCONN at it, and runs every form on one UI thread where a timer answers each message box.
Public Class AppFixture
    Implements IDisposable

    Public Shared Messages As New List(Of String)
    Public Shared Answers As New Queue(Of DialogResult)
    Public Shared Port As Integer
    Public Shared ConnectionString As String
    Private Shared server As Process
    Private Shared ui As Form
    Public Shared Restarted As New AutoResetEvent(False)

    Public Sub New()
        ' Goes up five directory levels from the folder of the test assembly to reach the folder
        ' that holds both the application's database scripts and the stubs folder.
        Dim root As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(AppFixture).Assembly.Location), "..", "..", "..", "..", ".."))
        ' Each fixture gets its own database file, named with a new GUID, so runs never share or
        ' inherit data.
        Dim db As String = Path.Combine(Path.GetTempPath(), "pm-test-" & Guid.NewGuid.ToString & ".db")
        Dim sql As String = Path.Combine(root, "002_ProjectMonitoringFinal", "database")
        Dim exe As String = Path.Combine(root, "stubs", "SqlServer", "bin", "Release", "net48", "SqlServer.exe")
        ' If there is no Release build, the same path under bin\Debug is used. There is no further
        ' check before the process is started.
        If Not File.Exists(exe) Then exe = exe.Replace(Path.Combine("bin", "Release"), Path.Combine("bin", "Debug"))
        ' The server is run under mono and given port 0, the database file and both scripts. The
        ' real port is read back from its output. Every path is quoted so that spaces in it
        ' survive.
        Dim psi As New ProcessStartInfo("mono", String.Format("""{0}"" --port 0 --db ""{1}"" ""{2}"" ""{3}""", exe, db, Path.Combine(sql, "schema.sql"), Path.Combine(sql, "sample.sql")))
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        server = Process.Start(psi)
        ' Blocks until the server writes its first line. The port is the text after the last
        ' colon, so a line ending ":51234" gives 51234. If the process exits without writing,
        ' ReadLine returns Nothing and Substring throws.
        Dim line As String = server.StandardOutput.ReadLine()
        Port = CInt(line.Substring(line.LastIndexOf(":"c) + 1))
        Dim settings = ProjectMonitoringFinal.My.MySettings.Default
        ConnectionString = "Data Source=127.0.0.1," & Port & ";Initial Catalog=PM;User ID=sa;Password=sa;Encrypt=False;Pooling=False"
        ' The settings are written before any form is created, so every form that reads DBCONN or
        ' SERVER connects to this server.
        settings("DBCONN") = ConnectionString
        settings("SERVER") = "127.0.0.1," & Port

        ' Application.Exit (the main window's Exit and FormClosed) ends the loop: it starts again.
        Dim ready As New AutoResetEvent(False)
        ' Each pass of the loop builds a fresh hidden form and timer. When Application.Exit ends
        ' one pass, the loop signals Restarted and sets up again.
        Dim t As New Thread(Sub()
                                Do
                                    Dim f As New Form()
                                    ' Reading Handle forces the window to be created, so ui.Invoke
                                    ' works even though the form is never shown.
                                    Dim h = f.Handle
                                    ui = f
                                    ' The timer belongs to this thread, so its Tick runs on the UI
                                    ' thread. That includes the times a modal message box runs its
                                    ' own message loop.
                                    Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                                    AddHandler timer.Tick, AddressOf AnswerMessageBoxes
                                    timer.Start()
                                    ' The constructor is released only after ui is set and the
                                    ' timer is running.
                                    ready.Set()
                                    ' Application.Run with no form keeps pumping until
                                    ' Application.Exit is called.
                                    Application.Run()
                                    timer.Dispose()
                                    Restarted.Set()
                                Loop
                            End Sub)
        ' WinForms windows and modal dialogs need a single-threaded apartment.
        t.SetApartmentState(ApartmentState.STA)
        ' A background thread lets the test process exit while this loop is still running.
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>
    ''' Message boxes are found by their type name. Their text and buttons are read from the private
    ''' fields msgbox_text and msgbox_buttons by reflection. If a field is missing, GetField returns
    ''' Nothing and the call throws.
    ''' </summary>
    Private Shared Sub AnswerMessageBoxes(sender As Object, e As EventArgs)
        ' The list is copied first, because setting DialogResult closes the box and changes
        ' OpenForms during the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            ' A box that is not yet visible is skipped here and picked up on a later tick, 50 ms
            ' on.
            If f.GetType.Name = "MessageBoxForm" AndAlso f.Visible Then
                Messages.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                Dim buttons As Object = f.GetType.GetField("msgbox_buttons", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
                If Answers.Count > 0 Then
                    ' Setting DialogResult on a modal form closes it, and the shown value becomes
                    ' the result of the call that opened it. Queued answers are used in order, one
                    ' per box.
                    f.DialogResult = Answers.Dequeue()
                ElseIf buttons.ToString.StartsWith("YesNo") Then
                    f.DialogResult = DialogResult.Yes
                Else
                    f.DialogResult = DialogResult.OK
                End If
            End If
        Next
    End Sub

    ''' <summary>Runs a test's steps on the UI thread, where the forms live.</summary>
    Public Shared Sub Run(action As Action)
        Dim err As Exception = Nothing
        ' Waits out the gap after Application.Exit, while the old form is disposed and the loop
        ' has not yet set a new one.
        Do While ui Is Nothing OrElse ui.IsDisposed
            Thread.Sleep(20)
        Loop
        ' Invoke blocks the caller until the action ends on the UI thread. When called from the UI
        ' thread itself it runs the action directly, so calls can be nested. An exception is
        ' caught there and rethrown here with the same message, keeping the original as the inner
        ' exception.
        ui.Invoke(New MethodInvoker(Sub()
                                        Try
                                            action()
                                        Catch ex As Exception
                                            err = ex
                                        End Try
                                    End Sub))
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    ''' <summary>Lets the UI thread handle pending events, e.g. Load and Shown of a form.</summary>
    Public Shared Sub Pump()
        ' Five passes let events raised by earlier events run too, such as Shown after Load.
        ' Anything queued later than that is not waited for.
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>The message boxes shown by the given steps.</summary>
    Public Shared Function MessagesOf(action As Action) As List(Of String)
        ' Clearing first means the result holds only the boxes shown during this action. The copy
        ' is not affected when a later call clears Messages.
        Messages.Clear()
        Run(action)
        Return New List(Of String)(Messages)
    End Function

    Public Shared Function Query(sql As String, ParamArray args() As Object) As DataTable
        Using cn As New SqlClient.SqlConnection(ConnectionString)
            Dim da As New SqlClient.SqlDataAdapter(sql, cn)
            For i As Integer = 0 To args.Length - 1
                da.SelectCommand.Parameters.AddWithValue("@p" & i, args(i))
            Next
            Dim t As New DataTable
            da.Fill(t)
            Return t
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Kills the server only if it is still running. The temporary database file is not removed
        ' here.
        If server IsNot Nothing AndAlso Not server.HasExited Then server.Kill()
    End Sub
End Class

<CollectionDefinition("app")>
Public Class AppCollection
    Implements ICollectionFixture(Of AppFixture)
End Class

''' <summary>What the tests share: the sample's keys, the login's globals, opening forms.</summary>
Public Module Ui
    ''' <summary>
    ''' These keys must match rows inserted by sample.sql. Tests compare branch, warehouse and user
    ''' columns against them.
    ''' </summary>
    Public ReadOnly CompanyId As New Guid("A1000000-0000-0000-0000-000000000001")
    Public ReadOnly WarehouseId As New Guid("A2000000-0000-0000-0000-000000000001")
    Public ReadOnly UserId As New Guid("A3000000-0000-0000-0000-000000000001")
    Public ReadOnly SampleProjectId As New Guid("D5392ED5-A4C5-4AA4-B06C-A0D685E0552B")

    ''' <summary>Sets the globals as frmLogin sets them for the sample user ADMIN.</summary>
    Public Sub LoginAsAdmin()
        ' The globals are set directly. No login query is run against the database.
        ProjectMonitoringFinal.Globals.oCURRENT_COMPANY = CompanyId
        ProjectMonitoringFinal.Globals.oCURRENT_WAREHOUSE = WarehouseId
        ProjectMonitoringFinal.Globals.CURRENT_USER = UserId.ToString
        ProjectMonitoringFinal.Globals.sCURRENT_USER = "ADMIN"
        ProjectMonitoringFinal.Globals.DATE_NEEDED_DAYS = 7
    End Sub

    ''' <summary>What the last WhenShown action threw (a failed assertion), or Nothing.</summary>
    Public DialogError As Exception

    ''' <summary>Acts on the modal form of type T once it shows (on the UI thread), then closes it.</summary>
    Public Sub WhenShown(Of T As Form)(act As Action(Of T))
        ' Reset so that the caller sees only what this dialog's action threw.
        DialogError = Nothing
        ' The timer ticks on the thread that creates it. Call this on the UI thread, inside Run,
        ' before the step that opens the modal form, so the ticks fire inside that form's modal
        ' loop.
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                If f Is Nothing Then Return
                                ' Disposed at the first match, so the action runs once even if it
                                ' opens another modal form.
                                tm.Dispose()
                                Try
                                    act(f)
                                Catch ex As Exception
                                    ' Stored instead of thrown, because an exception from a Tick
                                    ' handler would escape into the modal loop instead of reaching
                                    ' the test, which reads DialogError afterwards.
                                    DialogError = ex
                                End Try
                                ' Closes the dialog only if the action did not already close or
                                ' hide it.
                                If f.Visible Then f.Close()
                            End Sub
        tm.Start()
    End Sub

    Public Sub Pump()
        AppFixture.Pump()
    End Sub

    ''' <summary>Shows a form as the ribbon does (without the MDI parent) and lets it load.</summary>
    Public Function Open(Of T As {Form, New})() As T
        ' Logs in first, because forms read the current company, warehouse and user as they load.
        LoginAsAdmin()
        Dim f As New T
        ' The form is shown non-modal, and Pump lets its Load and Shown handlers run before it is
        ' returned.
        f.Show()
        Pump()
        Return f
    End Function

    Public Function Scalar(sql As String, ParamArray args() As Object) As Object
        Dim t As DataTable = AppFixture.Query(sql, args)
        ' Returns the first column of the first row, or Nothing when there are no rows. A DBNull
        ' value is returned as it is.
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0)(0))
    End Function

    Public Sub Execute(sql As String, ParamArray args() As Object)
        ' Opens its own connection for each call, with positional @p0… parameters as in Query.
        ' Database errors propagate to the test.
        Using cn As New SqlClient.SqlConnection(AppFixture.ConnectionString)
            cn.Open()
            Dim cmd As New SqlClient.SqlCommand(sql, cn)
            For i As Integer = 0 To args.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, args(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Module
