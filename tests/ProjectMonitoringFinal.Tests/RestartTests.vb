Imports System.IO
Imports System.Threading
Imports ProjectMonitoringFinal
Imports Xunit

' Starts the program's own exe (its Main, exe.config and user settings) in an application domain of
' its own, as a new process would, from a copy of the build that points DBCONN at the test server.
<Collection("app")>
Public Class RestartTests
    ''' <summary>
    ''' Lets the test reach the non-public instance method OnItemClick on the skin gallery, which is
    ''' not publicly callable.
    ''' </summary>
    Private Shared ReadOnly Flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic

    ' Runs in the program's domain: acts on its forms on their thread and reports through SetData.
    Private Shared Sub ActOnForms()
        ' Takes a snapshot of the open forms, so the searches below never walk a collection that
        ' changes as forms open or close.
        Dim forms = Application.OpenForms.Cast(Of Form).ToList
        Dim login = forms.OfType(Of frmLogin).FirstOrDefault(Function(f) f.Visible)
        Dim main = forms.OfType(Of frmMain).FirstOrDefault(Function(f) f.Visible)
        Dim domain = AppDomain.CurrentDomain
        ' The login form is filled in only while no main window is visible; once the main window
        ' shows, each later poll acts on it instead.
        If login IsNot Nothing AndAlso main Is Nothing Then
            ' BeginInvoke queues the login on the form's thread and returns at once, so the
            ' polling callback does not wait for the login to finish.
            login.BeginInvoke(New MethodInvoker(Sub()
                                                    login.txtUsername.Text = "ADMIN"
                                                    login.txtPassword.Text = "admin"
                                                    login.txtCompany.EditValue = CompanyId
                                                    login.cmdLogin.PerformClick()
                                                End Sub))
        ElseIf main IsNot Nothing Then
            ' Invoke is synchronous, so the skin is recorded and any pick applied before this poll
            ' returns and before the window closes.
            main.Invoke(New MethodInvoker(Sub()
                                              ' Records the skin in effect when this start reached
                                              ' its main window, before any pick below, so a
                                              ' persisted skin shows up on the next start.
                                              domain.SetData("skin", DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName)
                                              ' VB string comparison treats a missing value as "",
                                              ' so an unset pick also skips the click.
                                              Dim pick = CStr(domain.GetData("pick"))
                                              If pick <> "" Then
                                                  ' First throws if no item in the gallery's first
                                                  ' group has exactly this caption.
                                                  Dim item = main.rgbiSkins.Gallery.Groups(0).Items.First(Function(i) i.Caption = pick)
                                                  ' Goes through the gallery's own click handler, so
                                                  ' whatever that handler does on a click also happens
                                                  ' here.
                                                  main.rgbiSkins.GetType.GetMethod("OnItemClick", Flags).Invoke(main.rgbiSkins, {item})
                                              End If
                                              ' Closing the main window lets the program's Main
                                              ' return, which ends the thread that runs it.
                                              main.Close()
                                          End Sub))
        End If
    End Sub

    ' One start of the program: logs in, picks the skin named (if any), closes the main window.
    Private Shared Function Start(exe As String, pick As String) As String
        ' Points the new domain at the copied build and its edited config rather than at the
        ' test's own.
        Dim setup As New AppDomainSetup With {.ApplicationBase = Path.GetDirectoryName(exe), .ConfigurationFile = exe & ".config"}
        Dim domain = AppDomain.CreateDomain("ProjectMonitoringFinal", Nothing, setup)
        Try
            ' Set before the program starts, so the first poll already sees the pick.
            domain.SetData("pick", pick)
            Dim t As New Thread(Sub() domain.ExecuteAssembly(exe))
            ' Windows Forms needs a single-threaded apartment, and the state must be set before
            ' Start.
            t.SetApartmentState(ApartmentState.STA)
            t.Start()
            ' Polls every 500 ms for at most 60 seconds; a program still running after that fails
            ' on the Join below.
            Dim until = Date.Now.AddSeconds(60)
            Do While t.IsAlive AndAlso Date.Now < until
                Thread.Sleep(500)
                ' Runs ActOnForms inside the program's domain, on this test thread.
                domain.DoCallBack(AddressOf ActOnForms)
            Loop
            Assert.True(t.Join(10000), "the program did not end")
            Return CStr(domain.GetData("skin"))
        Finally
            ' Unloading in Finally releases the copied assemblies even when an assertion fails, so
            ' the copy can be deleted.
            AppDomain.Unload(domain)
        End Try
    End Function

    <Fact>
    Public Sub Skins_ChosenSkinIsBackAfterARestart()
        Dim bin = Path.GetDirectoryName(GetType(frmMain).Assembly.Location)
        ' A new folder name on each run keeps settings from earlier runs out of this test.
        Dim copy = Path.Combine(Path.GetTempPath(), "pm-restart-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(copy)
        ' The user settings of these starts go into the copy too.
        Dim dataHome = Environment.GetEnvironmentVariable("XDG_DATA_HOME")
        ' The variable is process-wide, so it is restored in the Finally below.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", copy)
        ' Copies only the files at the top level of the build folder.
        For Each f In Directory.GetFiles(bin)
            File.Copy(f, Path.Combine(copy, Path.GetFileName(f)))
        Next
        Dim exe = Path.Combine(copy, "ProjectMonitoringFinal.exe")
        Dim config = File.ReadAllText(exe & ".config")
        ' Adds a DBCONN setting and declares its section; this needs the config to already contain
        ' a configSections element.
        File.WriteAllText(exe & ".config", config.Replace("</configuration>",
            "<applicationSettings><ProjectMonitoringFinal.My.MySettings>" &
            "<setting name=""DBCONN"" serializeAs=""String""><value>" & AppFixture.ConnectionString & "</value></setting>" &
            "</ProjectMonitoringFinal.My.MySettings></applicationSettings></configuration>").Replace("<configSections>",
            "<configSections><sectionGroup name=""applicationSettings"" type=""System.Configuration.ApplicationSettingsGroup, System""><section name=""ProjectMonitoringFinal.My.MySettings"" type=""System.Configuration.ClientSettingsSection, System"" /></sectionGroup>"))
        Try
            ' The first start picks Plum but reports the skin it started with, so that skin must
            ' not already be Plum.
            Assert.NotEqual("Plum", Start(exe, "Plum"))
            ' The second start picks nothing, so it reports only the skin loaded at startup.
            Assert.Equal("Plum", Start(exe, ""))
        Finally
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", dataHome)
            Directory.Delete(copy, True)
        End Try
    End Sub
End Class
