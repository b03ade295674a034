<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim GalleryItemGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup2 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnExit = New DevExpress.XtraBars.BarButtonItem()
        Me.rgbiSkins = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me.btnProjectCategories = New DevExpress.XtraBars.BarButtonItem()
        Me.btnProjectSpecifications = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAreas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnProjectBuildingUnits = New DevExpress.XtraBars.BarButtonItem()
        Me.btnJobMaster = New DevExpress.XtraBars.BarButtonItem()
        Me.btnProjectFloors = New DevExpress.XtraBars.BarButtonItem()
        Me.btnProjectRooms = New DevExpress.XtraBars.BarButtonItem()
        Me.btnProjectTeams = New DevExpress.XtraBars.BarButtonItem()
        Me.btnProjects = New DevExpress.XtraBars.BarButtonItem()
        Me.btnJobDetails = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMyCalendar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMaterialProcurement = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMaterialRequests = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPercentagePerItem = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSubConBilling = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPage4 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPage5 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage6 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage7 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage9 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage8 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.XtraTabbedMdiManager1 = New DevExpress.XtraTabbedMdi.XtraTabbedMdiManager(Me.components)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.ExpandCollapseItem.Name = ""
        Me.RibbonControl.GalleryAnimationLength = 10
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.btnExit, Me.rgbiSkins, Me.btnProjectCategories, Me.btnProjectSpecifications, Me.btnAreas, Me.btnProjectBuildingUnits, Me.btnJobMaster, Me.btnProjectFloors, Me.btnProjectRooms, Me.btnProjectTeams, Me.btnProjects, Me.btnJobDetails, Me.btnMyCalendar, Me.btnMaterialProcurement, Me.btnMaterialRequests, Me.btnPercentagePerItem, Me.btnSubConBilling})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 18
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage2, Me.RibbonPage3, Me.RibbonPage4, Me.RibbonPage5, Me.RibbonPage6, Me.RibbonPage7, Me.RibbonPage9, Me.RibbonPage8})
        Me.RibbonControl.Size = New System.Drawing.Size(1059, 144)
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar
        '
        'btnExit
        '
        Me.btnExit.Caption = "Exit"
        Me.btnExit.Id = 1
        Me.btnExit.LargeGlyph = CType(resources.GetObject("btnExit.LargeGlyph"), System.Drawing.Image)
        Me.btnExit.Name = "btnExit"
        '
        'rgbiSkins
        '
        Me.rgbiSkins.Caption = "Skins"
        '
        '
        '
        Me.rgbiSkins.Gallery.AllowHoverImages = True
        Me.rgbiSkins.Gallery.ColumnCount = 4
        Me.rgbiSkins.Gallery.FixedHoverImageSize = False
        GalleryItemGroup1.Caption = "Main Skins"
        GalleryItemGroup2.Caption = "Office Skins"
        Me.rgbiSkins.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup1, GalleryItemGroup2})
        Me.rgbiSkins.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Right
        Me.rgbiSkins.Gallery.RowCount = 4
        Me.rgbiSkins.Id = 2
        Me.rgbiSkins.Name = "rgbiSkins"
        '
        'btnProjectCategories
        '
        Me.btnProjectCategories.Caption = "Categories"
        Me.btnProjectCategories.Id = 3
        Me.btnProjectCategories.LargeGlyph = CType(resources.GetObject("btnProjectCategories.LargeGlyph"), System.Drawing.Image)
        Me.btnProjectCategories.Name = "btnProjectCategories"
        '
        'btnProjectSpecifications
        '
        Me.btnProjectSpecifications.Caption = "Specifications"
        Me.btnProjectSpecifications.Id = 4
        Me.btnProjectSpecifications.LargeGlyph = CType(resources.GetObject("btnProjectSpecifications.LargeGlyph"), System.Drawing.Image)
        Me.btnProjectSpecifications.Name = "btnProjectSpecifications"
        '
        'btnAreas
        '
        Me.btnAreas.Caption = "Areas"
        Me.btnAreas.Id = 5
        Me.btnAreas.LargeGlyph = CType(resources.GetObject("btnAreas.LargeGlyph"), System.Drawing.Image)
        Me.btnAreas.Name = "btnAreas"
        '
        'btnProjectBuildingUnits
        '
        Me.btnProjectBuildingUnits.Caption = "Building/Units"
        Me.btnProjectBuildingUnits.Id = 6
        Me.btnProjectBuildingUnits.LargeGlyph = CType(resources.GetObject("btnProjectBuildingUnits.LargeGlyph"), System.Drawing.Image)
        Me.btnProjectBuildingUnits.Name = "btnProjectBuildingUnits"
        '
        'btnJobMaster
        '
        Me.btnJobMaster.Caption = "POW"
        Me.btnJobMaster.Id = 7
        Me.btnJobMaster.LargeGlyph = CType(resources.GetObject("btnJobMaster.LargeGlyph"), System.Drawing.Image)
        Me.btnJobMaster.Name = "btnJobMaster"
        '
        'btnProjectFloors
        '
        Me.btnProjectFloors.Caption = "Floors"
        Me.btnProjectFloors.Id = 8
        Me.btnProjectFloors.LargeGlyph = CType(resources.GetObject("btnProjectFloors.LargeGlyph"), System.Drawing.Image)
        Me.btnProjectFloors.Name = "btnProjectFloors"
        '
        'btnProjectRooms
        '
        Me.btnProjectRooms.Caption = "Rooms"
        Me.btnProjectRooms.Id = 9
        Me.btnProjectRooms.LargeGlyph = CType(resources.GetObject("btnProjectRooms.LargeGlyph"), System.Drawing.Image)
        Me.btnProjectRooms.Name = "btnProjectRooms"
        '
        'btnProjectTeams
        '
        Me.btnProjectTeams.Caption = "Teams"
        Me.btnProjectTeams.Id = 10
        Me.btnProjectTeams.LargeGlyph = CType(resources.GetObject("btnProjectTeams.LargeGlyph"), System.Drawing.Image)
        Me.btnProjectTeams.Name = "btnProjectTeams"
        '
        'btnProjects
        '
        Me.btnProjects.Caption = "Projects"
        Me.btnProjects.Id = 11
        Me.btnProjects.LargeGlyph = CType(resources.GetObject("btnProjects.LargeGlyph"), System.Drawing.Image)
        Me.btnProjects.Name = "btnProjects"
        '
        'btnJobDetails
        '
        Me.btnJobDetails.Caption = "BOQ"
        Me.btnJobDetails.Id = 12
        Me.btnJobDetails.LargeGlyph = CType(resources.GetObject("btnJobDetails.LargeGlyph"), System.Drawing.Image)
        Me.btnJobDetails.Name = "btnJobDetails"
        '
        'btnMyCalendar
        '
        Me.btnMyCalendar.Caption = "My Calendar"
        Me.btnMyCalendar.Id = 13
        Me.btnMyCalendar.LargeGlyph = CType(resources.GetObject("btnMyCalendar.LargeGlyph"), System.Drawing.Image)
        Me.btnMyCalendar.Name = "btnMyCalendar"
        '
        'btnMaterialProcurement
        '
        Me.btnMaterialProcurement.Caption = "Material Procurement"
        Me.btnMaterialProcurement.Id = 14
        Me.btnMaterialProcurement.LargeGlyph = CType(resources.GetObject("btnMaterialProcurement.LargeGlyph"), System.Drawing.Image)
        Me.btnMaterialProcurement.Name = "btnMaterialProcurement"
        '
        'btnMaterialRequests
        '
        Me.btnMaterialRequests.Caption = "Requests"
        Me.btnMaterialRequests.Id = 15
        Me.btnMaterialRequests.LargeGlyph = CType(resources.GetObject("btnMaterialRequests.LargeGlyph"), System.Drawing.Image)
        Me.btnMaterialRequests.Name = "btnMaterialRequests"
        '
        'btnPercentagePerItem
        '
        Me.btnPercentagePerItem.Caption = "% Per Item"
        Me.btnPercentagePerItem.Id = 16
        Me.btnPercentagePerItem.LargeGlyph = CType(resources.GetObject("btnPercentagePerItem.LargeGlyph"), System.Drawing.Image)
        Me.btnPercentagePerItem.Name = "btnPercentagePerItem"
        '
        'btnSubConBilling
        '
        Me.btnSubConBilling.Caption = "Billings"
        Me.btnSubConBilling.Id = 17
        Me.btnSubConBilling.LargeGlyph = CType(resources.GetObject("btnSubConBilling.LargeGlyph"), System.Drawing.Image)
        Me.btnSubConBilling.Name = "btnSubConBilling"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Home"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.rgbiSkins)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Skins"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Settings"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnExit)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "System"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4, Me.RibbonPageGroup6, Me.RibbonPageGroup5})
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Project Management"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnProjects)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnJobMaster)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnJobDetails)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnMyCalendar)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Main"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "Correspondence"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnProjectCategories)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnProjectSpecifications)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnAreas)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnProjectBuildingUnits)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnProjectFloors)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnProjectRooms)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnProjectTeams)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Lists"
        '
        'RibbonPage3
        '
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "Scheduling"
        '
        'RibbonPage4
        '
        Me.RibbonPage4.Name = "RibbonPage4"
        Me.RibbonPage4.Text = "Documents"
        '
        'RibbonPage5
        '
        Me.RibbonPage5.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup7})
        Me.RibbonPage5.Name = "RibbonPage5"
        Me.RibbonPage5.Text = "Materials"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnMaterialProcurement)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnMaterialRequests)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.Text = "Main"
        '
        'RibbonPage6
        '
        Me.RibbonPage6.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup8})
        Me.RibbonPage6.Name = "RibbonPage6"
        Me.RibbonPage6.Text = "Personnel"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.Text = "Main"
        '
        'RibbonPage7
        '
        Me.RibbonPage7.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup9})
        Me.RibbonPage7.Name = "RibbonPage7"
        Me.RibbonPage7.Text = "Equipment"
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.Text = "Main"
        '
        'RibbonPage9
        '
        Me.RibbonPage9.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup11})
        Me.RibbonPage9.Name = "RibbonPage9"
        Me.RibbonPage9.Text = "Sub-Con"
        '
        'RibbonPageGroup11
        '
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnSubConBilling)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnPercentagePerItem)
        Me.RibbonPageGroup11.Name = "RibbonPageGroup11"
        Me.RibbonPageGroup11.Text = "Main"
        '
        'RibbonPage8
        '
        Me.RibbonPage8.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup10})
        Me.RibbonPage8.Name = "RibbonPage8"
        Me.RibbonPage8.Text = "Administration"
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.Text = "Main"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 703)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(1059, 31)
        '
        'XtraTabbedMdiManager1
        '
        Me.XtraTabbedMdiManager1.MdiParent = Me
        Me.XtraTabbedMdiManager1.UseDocumentSelector = DevExpress.Utils.DefaultBoolean.[True]
        '
        'frmMain
        '
        Me.AllowFormGlass = DevExpress.Utils.DefaultBoolean.[False]
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1059, 734)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.Ribbon = Me.RibbonControl
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "Project Monitoring"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents btnExit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rgbiSkins As DevExpress.XtraBars.RibbonGalleryBarItem
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage3 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPage4 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPage5 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPage6 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPage7 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents btnProjectCategories As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents XtraTabbedMdiManager1 As DevExpress.XtraTabbedMdi.XtraTabbedMdiManager
    Friend WithEvents btnProjectSpecifications As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAreas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProjectBuildingUnits As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnJobMaster As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProjectFloors As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProjectRooms As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProjectTeams As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProjects As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnJobDetails As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMyCalendar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMaterialProcurement As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnMaterialRequests As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup9 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage8 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup10 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage9 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup11 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnPercentagePerItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSubConBilling As DevExpress.XtraBars.BarButtonItem
End Class
