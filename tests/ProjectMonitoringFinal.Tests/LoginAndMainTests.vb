Imports System.Reflection
Imports ProjectMonitoringFinal
Imports Xunit

<Collection("app")>
Public Class LoginAndMainTests

    ''' <summary>
    ''' Shows the login form and pumps once, so the company and warehouse lookups the tests read are
    ''' filled before the form is returned.
    ''' </summary>
    Private Shared Function NewLogin() As frmLogin
        Dim f As New frmLogin
        f.Show()
        Pump()
        Return f
    End Function

    <Fact>
    Public Sub Start_ShowsSplashThenLoginListingTheCompanies()
        ' Builds the application object without running it and calls its protected
        ' OnCreateSplashScreen and OnCreateMainForm by reflection, splash first as at startup, so
        ' each choice can be checked on its own.
        AppFixture.Run(Sub()
                           Dim app As New ProjectMonitoringFinal.My.MyApplication
                           Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
                           app.GetType.GetMethod("OnCreateSplashScreen", flags).Invoke(app, Nothing)
                           Assert.IsType(Of frmSplash)(app.SplashScreen)
                           app.GetType.GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
                           ' MainForm is read through a non-public property lookup; the startup
                           ' form must be the login form, not frmMain.
                           Dim login As frmLogin = Assert.IsType(Of frmLogin)(app.GetType.GetProperty("MainForm", flags).GetValue(app))
                           login.Show()
                           Pump()
                           Dim companies As DataView = login.txtCompany.Properties.DataSource
                           ' The first company row must be the seeded company, read from its
                           ' AffComp_Name column.
                           Assert.Equal("Sample Builders Inc.", companies(0)("AffComp_Name"))
                           login.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingACompany_ListsItsWarehouses()
        AppFixture.Run(Sub()
                           Dim login = NewLogin()
                           ' Setting EditValue alone, with no click, must refill the warehouse
                           ' lookup for that company.
                           login.txtCompany.EditValue = CompanyId
                           Dim warehouses As DataView = login.txtWarehouse.Properties.DataSource
                           Assert.Contains("Main Warehouse", warehouses.Cast(Of DataRowView).Select(Function(r) CStr(r("WAREHOUSENAME"))))
                           login.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub Login_ChecksInOrderThenOpensTheMainWindow()
        ' This user has ADMIN and ALLOWMONITORING both 0 but valid credentials, so its refusal can
        ' only come from the authorization check.
        Execute("INSERT INTO tblusermstr (INDEXER, UserCode, Password, NAME, ADMIN, ALLOWMONITORING) VALUES (NEWID(), 'VIEWER', 'pw', 'Viewer', 0, 0)")
        Dim login As frmLogin = Nothing
        ' Each attempt fills the three inputs, clicks Login and returns the messages shown
        ' meanwhile. login is captured by reference, so it must be assigned before the first call.
        Dim attempt = Function(user As String, pwd As String, company As Object) AppFixture.MessagesOf(
            Sub()
                login.txtUsername.Text = user
                login.txtPassword.Text = pwd
                login.txtCompany.EditValue = company
                login.cmdLogin.PerformClick()
            End Sub)
        AppFixture.Run(Sub() login = NewLogin())
        ' The asserts walk the checks in order: empty username, empty password, no company
        ' (DBNull), unknown user, wrong password, unauthorised user. Each attempt differs from a
        ' good login in one field, so each message pins one check. Texts must match exactly,
        ' including the double space and the capital L that tells a wrong password from an unknown
        ' user.
        Assert.Equal({"Please input a  valid username"}, attempt("", "admin", CompanyId))
        Assert.Equal({"Please input a valid password"}, attempt("ADMIN", "", CompanyId))
        Assert.Equal({"Please select a valid company"}, attempt("ADMIN", "admin", DBNull.Value))
        Assert.Equal({"Invalid login. Please try again"}, attempt("NOBODY", "admin", CompanyId))
        ' "Admin" against the stored "admin" is refused, so the password comparison is
        ' case-sensitive.
        Assert.Equal({"Invalid Login. Please try again"}, attempt("ADMIN", "Admin", CompanyId))
        Assert.Equal({"Cannot continue, you are not authorized to use this system."}, attempt("VIEWER", "pw", CompanyId))
        ' An empty message list means success; the checks that follow read the state left after
        ' the login form hands over.
        Assert.Empty(attempt("ADMIN", "admin", CompanyId))
        AppFixture.Run(Sub()
                           Assert.False(login.Visible)
                           ' After success the chosen company, the user code and a
                           ' DATE_NEEDED_DAYS of 7 sit in the shared Globals, and exactly one
                           ' frmMain is open and visible.
                           Assert.Equal(CompanyId, Globals.oCURRENT_COMPANY)
                           Assert.Equal("ADMIN", Globals.sCURRENT_USER)
                           Assert.Equal(7, Globals.DATE_NEEDED_DAYS)
                           Dim main = Application.OpenForms.OfType(Of frmMain).Single
                           Assert.True(main.Visible)
                           main.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub CloseOnTheLogin_ClosesIt()
        AppFixture.Run(Sub()
                           Dim login = NewLogin()
                           ' The close button must dispose the form, not just hide it.
                           login.cmdClose.PerformClick()
                           Assert.True(login.IsDisposed)
                       End Sub)
    End Sub

    <Fact>
    Public Sub Skins_PickingOneRecoloursAndSavesIt()
        AppFixture.Run(Sub()
                           LoginAsAdmin()
                           Dim main As New frmMain
                           main.Show()
                           Pump()
                           Dim items = main.rgbiSkins.Gallery.Groups(0).Items
                           Assert.NotEmpty(items)
                           Dim before As Color = main.BackColor
                           ' Picks an item whose caption differs from the current skin, so
                           ' applying it is bound to change the colours; this fails if the gallery
                           ' holds only the current skin.
                           Dim pick = items.First(Function(i) DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName <> i.Caption)
                           ' OnItemClick is invoked by reflection to act as a user click; the pick
                           ' must then be stored in the MYSKIN setting and change the form's
                           ' BackColor.
                           main.rgbiSkins.GetType.GetMethod("OnItemClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main.rgbiSkins, {pick})
                           Assert.Equal(pick.Caption, ProjectMonitoringFinal.My.Settings.MYSKIN)
                           Assert.NotEqual(before, main.BackColor)
                           Dim e As New DevExpress.XtraBars.Ribbon.InplaceGalleryEventArgs
                           ' The drop-down handler is called directly with fresh event args; the
                           ' popup must use 70 by 36 images and reuse the inline item's HoverImage
                           ' as its picture, checked on the first item.
                           main.GetType.GetMethod("rgbiSkins_Gallery_InitDropDownGallery", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, {main.rgbiSkins, e})
                           Assert.Equal(New Size(70, 36), e.PopupGallery.ImageSize)
                           Assert.Same(items(0).HoverImage, e.PopupGallery.Groups(0).Items(0).Image)
                           main.Dispose()
                       End Sub)
    End Sub

    <Fact>
    Public Sub Exit_AsksFirst_NoKeepsTheProgramYesEndsIt()
        ' main is kept outside Run because the exit clicks go through MessagesOf from the test and
        ' the later asserts read it.
        Dim main As frmMain = Nothing
        AppFixture.Run(Sub()
                           LoginAsAdmin()
                           main = New frmMain
                           main.Show()
                           Pump()
                       End Sub)
        ' The answer is queued before the click that prompts; No must leave the window open.
        AppFixture.Answers.Enqueue(DialogResult.No)
        Assert.Equal({"Are you sure you want to exit?"}, AppFixture.MessagesOf(Sub() main.btnExit.PerformClick()))
        AppFixture.Run(Sub() Assert.False(main.IsDisposed))
        AppFixture.Answers.Enqueue(DialogResult.Yes)
        AppFixture.MessagesOf(Sub() main.btnExit.PerformClick())
        ' Yes must signal Restarted within five seconds and leave the main window disposed.
        Assert.True(AppFixture.Restarted.WaitOne(5000))
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindow_EndsTheProgram()
        ' Closing main must end the program, seen through Restarted, and also dispose the other
        ' form opened alongside it.
        Dim other As frmProjectArea = Nothing
        AppFixture.Run(Sub()
                           LoginAsAdmin()
                           Dim main As New frmMain
                           main.Show()
                           other = New frmProjectArea
                           other.Show()
                           Pump()
                           main.Close()
                       End Sub)
        Assert.True(AppFixture.Restarted.WaitOne(5000))
        Assert.True(other.IsDisposed)
    End Sub

    <Fact>
    Public Sub EachRibbonButton_OpensItsModuleAsATab()
        ' Maps each ribbon button's field name to the module form its click should open.
        Dim expected As New Dictionary(Of String, Type) From {
            {"btnProjectCategories", GetType(frmProjectCategories)}, {"btnProjectSpecifications", GetType(frmProjectSpecifications)},
            {"btnAreas", GetType(frmProjectArea)}, {"btnProjectBuildingUnits", GetType(frmProjectBuildingUnits)},
            {"btnJobMaster", GetType(frmJobMaster)}, {"btnProjectFloors", GetType(frmProjectFloors)},
            {"btnProjectRooms", GetType(frmProjectRooms)}, {"btnProjectTeams", GetType(frmProjectTeams)},
            {"btnProjects", GetType(frmProjectList)}, {"btnJobDetails", GetType(frmJobDetails)},
            {"btnMyCalendar", GetType(frmMyCalendar)}, {"btnMaterialProcurement", GetType(frmMaterialProcurement)},
            {"btnMaterialRequests", GetType(frmRequests)}, {"btnPercentagePerItem", GetType(frmPercentagePerTask)},
            {"btnSubConBilling", GetType(frmBilling)}}
        AppFixture.Run(Sub()
                           LoginAsAdmin()
                           Dim main As New frmMain
                           main.Show()
                           Pump()
                           ' Collects the item links of every group on every page, so a button
                           ' that exists but sits on no ribbon page fails the check.
                           Dim linked = main.RibbonControl.Pages.Cast(Of DevExpress.XtraBars.Ribbon.RibbonPage).
                               SelectMany(Function(p) p.Groups.Cast(Of DevExpress.XtraBars.Ribbon.RibbonPageGroup)).
                               SelectMany(Function(g) g.ItemLinks.Cast(Of Object)).ToList
                           For Each pair In expected
                               ' WithEvents controls are reached through their underscore-prefixed
                               ' backing fields, hence "_" & the name.
                               Dim button = CType(main.GetType.GetField("_" & pair.Key, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(main), DevExpress.XtraBars.BarButtonItem)
                               Assert.Contains(button, linked)
                               button.PerformClick()
                               Pump()
                               ' The opened module is taken as the newest MDI child and closed
                               ' before the next button, so Last points at the form just opened.
                               Dim child = main.MdiChildren.Last
                               Assert.IsType(pair.Value, child)
                               child.Close()
                           Next
                           main.Dispose()
                       End Sub)
    End Sub

    <Fact>
    Public Sub Categories_AddEditDeleteAndTheTypesReachTheProjectEditor()
        AppFixture.Run(Sub()
                           Dim f = Open(Of frmProjectCategories)()
                           ' A new row must come prefilled with the current company as
                           ' BRANCH_INDEXER; UpdateCurrentRow commits the typed name before Save.
                           f.GridView1.AddNewRow()
                           Dim row = f.GridView1.GetDataRow(f.GridView1.FocusedRowHandle)
                           Assert.Equal(CompanyId, row("BRANCH_INDEXER"))
                           row("TYPE_NAME") = "Warehouse Build"
                           f.GridView1.UpdateCurrentRow()
                           Assert.Equal({"Successfully saved"}, AppFixture.MessagesOf(Sub() f.cmdSave.PerformClick()))
                           f.Close()
                           Dim editor = Open(Of frmProject)()
                           ' The new category must be offered as a project type in the project
                           ' editor, read through its BindingSource.
                           Dim types = CType(editor.cbProjectType.Properties.DataSource, BindingSource).List.Cast(Of DataRowView).Select(Function(r) CStr(r("TYPE_NAME")))
                           Assert.Contains("Warehouse Build", types)
                           editor.Close()
                           f = Open(Of frmProjectCategories)()
                           ' Scans row handles 0 to 49 for the saved row, skipping handles with no
                           ' data row; this fails if the row is not among the first 50.
                           Dim saved = f.GridView1.GetDataRow(Enumerable.Range(0, 50).First(Function(h) f.GridView1.GetDataRow(h) IsNot Nothing AndAlso CStr(f.GridView1.GetDataRow(h)("TYPE_NAME")) = "Warehouse Build"))
                           saved("REMARKS") = "changed"
                           AppFixture.MessagesOf(Sub() f.cmdSave.PerformClick())
                           ' The edit and then the delete are each checked in tblProjectTypes
                           ' right after Save.
                           Assert.Equal("changed", Scalar("SELECT REMARKS FROM tblProjectTypes WHERE TYPE_NAME = 'Warehouse Build'"))
                           saved.Delete()
                           AppFixture.MessagesOf(Sub() f.cmdSave.PerformClick())
                           Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tblProjectTypes WHERE TYPE_NAME = 'Warehouse Build'")))
                           f.Close()
                       End Sub)
    End Sub
End Class
