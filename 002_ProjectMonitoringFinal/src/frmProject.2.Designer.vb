Partial Class frmProject
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.txtProjectCode = New DevExpress.XtraEditors.TextEdit()
        Me.PopupContainerEdit1 = New DevExpress.XtraEditors.PopupContainerEdit()
        Me.popCompletion = New DevExpress.XtraEditors.PopupContainerControl()
        Me.txtCompletionAsToDuration = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCompletionAsToCost = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLevels = New DevExpress.XtraEditors.TextEdit()
        Me.txtEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.chkActive = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.chkFinished = New DevExpress.XtraEditors.CheckEdit()
        Me.txtClient = New DevExpress.XtraEditors.LookUpEdit()
        Me.SprLoadCustomerListsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CUSTOMER_LIST = New ProjectMonitoringFinal.CUSTOMER_LIST()
        Me.txtStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtContractName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLocation = New DevExpress.XtraEditors.TextEdit()
        Me.txtWidth = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDaysRun = New DevExpress.XtraEditors.TextEdit()
        Me.txtLength = New DevExpress.XtraEditors.TextEdit()
        Me.txtNoOfDays = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtBidDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtProjectedProfit = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cbSupervisor = New DevExpress.XtraEditors.LookUpEdit()
        Me.SprLoadEmployeeListBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EMPLOYEE_LIST = New ProjectMonitoringFinal.EMPLOYEE_LIST()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtContractPrice = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.cbProjectType = New DevExpress.XtraEditors.LookUpEdit()
        Me.SprLoadProjectTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PROJECT_TYPES = New ProjectMonitoringFinal.PROJECT_TYPES()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdCloseProject = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNew = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SprLoadCustomerListsTableAdapter = New ProjectMonitoringFinal.CUSTOMER_LISTTableAdapters.sprLoadCustomerListsTableAdapter()
        Me.SprLoadEmployeeListTableAdapter = New ProjectMonitoringFinal.EMPLOYEE_LISTTableAdapters.sprLoadEmployeeListTableAdapter()
        Me.SprLoadProjectTypesTableAdapter = New ProjectMonitoringFinal.PROJECT_TYPESTableAdapters.sprLoadProjectTypesTableAdapter()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.chkSunday = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMonday = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTuesday = New DevExpress.XtraEditors.CheckEdit()
        Me.chkWednesday = New DevExpress.XtraEditors.CheckEdit()
        Me.chkThursday = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFriday = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSaturday = New DevExpress.XtraEditors.CheckEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.colDESCRIPTION = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEVENT_DATE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.txtProjectCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupContainerEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popCompletion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popCompletion.SuspendLayout()
        CType(Me.txtCompletionAsToDuration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompletionAsToCost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLevels.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFinished.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadCustomerListsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CUSTOMER_LIST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContractName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDaysRun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNoOfDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBidDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBidDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProjectedProfit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbSupervisor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadEmployeeListBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EMPLOYEE_LIST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContractPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbProjectType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadProjectTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PROJECT_TYPES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.chkSunday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTuesday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWednesday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkThursday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFriday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSaturday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(23, 317)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl25.TabIndex = 97
        Me.LabelControl25.Text = "Percentage:"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(316, 124)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl24.TabIndex = 99
        Me.LabelControl24.Text = "End Date"
        '
        'txtProjectCode
        '
        Me.txtProjectCode.Location = New System.Drawing.Point(106, 19)
        Me.txtProjectCode.Name = "txtProjectCode"
        Me.txtProjectCode.Size = New System.Drawing.Size(148, 20)
        Me.txtProjectCode.TabIndex = 59
        '
        'PopupContainerEdit1
        '
        Me.PopupContainerEdit1.EditValue = "Percentage Completion"
        Me.PopupContainerEdit1.Location = New System.Drawing.Point(106, 314)
        Me.PopupContainerEdit1.Name = "PopupContainerEdit1"
        Me.PopupContainerEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PopupContainerEdit1.Properties.PopupControl = Me.popCompletion
        Me.PopupContainerEdit1.Size = New System.Drawing.Size(148, 20)
        Me.PopupContainerEdit1.TabIndex = 83
        '
        'popCompletion
        '
        Me.popCompletion.Controls.Add(Me.txtCompletionAsToDuration)
        Me.popCompletion.Controls.Add(Me.LabelControl21)
        Me.popCompletion.Controls.Add(Me.txtCompletionAsToCost)
        Me.popCompletion.Controls.Add(Me.LabelControl22)
        Me.popCompletion.Location = New System.Drawing.Point(925, 12)
        Me.popCompletion.Name = "popCompletion"
        Me.popCompletion.Size = New System.Drawing.Size(258, 135)
        Me.popCompletion.TabIndex = 100
        '
        'txtCompletionAsToDuration
        '
        Me.txtCompletionAsToDuration.Location = New System.Drawing.Point(15, 77)
        Me.txtCompletionAsToDuration.Name = "txtCompletionAsToDuration"
        Me.txtCompletionAsToDuration.Properties.DisplayFormat.FormatString = "p"
        Me.txtCompletionAsToDuration.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCompletionAsToDuration.Properties.EditFormat.FormatString = "p"
        Me.txtCompletionAsToDuration.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCompletionAsToDuration.Properties.Mask.EditMask = "p"
        Me.txtCompletionAsToDuration.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCompletionAsToDuration.Properties.ReadOnly = True
        Me.txtCompletionAsToDuration.Size = New System.Drawing.Size(205, 20)
        Me.txtCompletionAsToDuration.TabIndex = 51
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(15, 58)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(123, 13)
        Me.LabelControl21.TabIndex = 53
        Me.LabelControl21.Text = "Completion as to duration"
        '
        'txtCompletionAsToCost
        '
        Me.txtCompletionAsToCost.Location = New System.Drawing.Point(15, 32)
        Me.txtCompletionAsToCost.Name = "txtCompletionAsToCost"
        Me.txtCompletionAsToCost.Properties.DisplayFormat.FormatString = "p"
        Me.txtCompletionAsToCost.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCompletionAsToCost.Properties.EditFormat.FormatString = "p"
        Me.txtCompletionAsToCost.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCompletionAsToCost.Properties.Mask.EditMask = "p"
        Me.txtCompletionAsToCost.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCompletionAsToCost.Properties.ReadOnly = True
        Me.txtCompletionAsToCost.Size = New System.Drawing.Size(205, 20)
        Me.txtCompletionAsToCost.TabIndex = 50
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(15, 13)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl22.TabIndex = 52
        Me.LabelControl22.Text = "Completion as to cost"
        '
        'txtLevels
        '
        Me.txtLevels.Location = New System.Drawing.Point(106, 288)
        Me.txtLevels.Name = "txtLevels"
        Me.txtLevels.Size = New System.Drawing.Size(148, 20)
        Me.txtLevels.TabIndex = 82
        '
        'txtEndDate
        '
        Me.txtEndDate.EditValue = Nothing
        Me.txtEndDate.Location = New System.Drawing.Point(399, 121)
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtEndDate.Properties.ReadOnly = True
        Me.txtEndDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtEndDate.Size = New System.Drawing.Size(148, 20)
        Me.txtEndDate.TabIndex = 75
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(23, 291)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl20.TabIndex = 96
        Me.LabelControl20.Text = "Level:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(23, 74)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl1.TabIndex = 60
        Me.LabelControl1.Text = "Client:"
        '
        'chkActive
        '
        Me.chkActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkActive.Location = New System.Drawing.Point(756, 119)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Properties.Caption = "Active"
        Me.chkActive.Properties.ReadOnly = True
        Me.chkActive.Size = New System.Drawing.Size(67, 19)
        Me.chkActive.TabIndex = 86
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(316, 72)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl23.TabIndex = 98
        Me.LabelControl23.Text = "Start Date"
        '
        'chkFinished
        '
        Me.chkFinished.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkFinished.Location = New System.Drawing.Point(692, 119)
        Me.chkFinished.Name = "chkFinished"
        Me.chkFinished.Properties.Caption = "Finished"
        Me.chkFinished.Properties.ReadOnly = True
        Me.chkFinished.Size = New System.Drawing.Size(67, 19)
        Me.chkFinished.TabIndex = 85
        '
        'txtClient
        '
        Me.txtClient.Location = New System.Drawing.Point(106, 71)
        Me.txtClient.Name = "txtClient"
        Me.txtClient.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtClient.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CUSTOMERNAME", "Client/Customer", 88, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.txtClient.Properties.DataSource = Me.SprLoadCustomerListsBindingSource
        Me.txtClient.Properties.DisplayMember = "CUSTOMERNAME"
        Me.txtClient.Properties.DropDownRows = 8
        Me.txtClient.Properties.NullText = ""
        Me.txtClient.Properties.PopupWidth = 288
        Me.txtClient.Properties.ValueMember = "INDEXER"
        Me.txtClient.Size = New System.Drawing.Size(148, 20)
        Me.txtClient.TabIndex = 63
        '
        'SprLoadCustomerListsBindingSource
        '
        Me.SprLoadCustomerListsBindingSource.DataMember = "sprLoadCustomerLists"
        Me.SprLoadCustomerListsBindingSource.DataSource = Me.CUSTOMER_LIST
        '
        'CUSTOMER_LIST
        '
        Me.CUSTOMER_LIST.DataSetName = "CUSTOMER_LIST"
        Me.CUSTOMER_LIST.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'txtStartDate
        '
        Me.txtStartDate.EditValue = Nothing
        Me.txtStartDate.Location = New System.Drawing.Point(399, 69)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtStartDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtStartDate.Size = New System.Drawing.Size(148, 20)
        Me.txtStartDate.TabIndex = 71
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(23, 100)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl2.TabIndex = 62
        Me.LabelControl2.Text = "Contract Name:"
        '
        'txtContractName
        '
        Me.txtContractName.Location = New System.Drawing.Point(106, 97)
        Me.txtContractName.Name = "txtContractName"
        Me.txtContractName.Size = New System.Drawing.Size(148, 20)
        Me.txtContractName.TabIndex = 64
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(316, 47)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl3.TabIndex = 65
        Me.LabelControl3.Text = "Location:"
        '
        'txtLocation
        '
        Me.txtLocation.Location = New System.Drawing.Point(399, 44)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(148, 20)
        Me.txtLocation.TabIndex = 70
        '
        'txtWidth
        '
        Me.txtWidth.Location = New System.Drawing.Point(106, 262)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(148, 20)
        Me.txtWidth.TabIndex = 81
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(316, 98)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl4.TabIndex = 68
        Me.LabelControl4.Text = "Duration:"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(23, 265)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl12.TabIndex = 90
        Me.LabelControl12.Text = "Width:"
        '
        'txtDaysRun
        '
        Me.txtDaysRun.Location = New System.Drawing.Point(399, 147)
        Me.txtDaysRun.Name = "txtDaysRun"
        Me.txtDaysRun.Properties.ReadOnly = True
        Me.txtDaysRun.Size = New System.Drawing.Size(148, 20)
        Me.txtDaysRun.TabIndex = 76
        '
        'txtLength
        '
        Me.txtLength.Location = New System.Drawing.Point(106, 236)
        Me.txtLength.Name = "txtLength"
        Me.txtLength.Size = New System.Drawing.Size(148, 20)
        Me.txtLength.TabIndex = 80
        '
        'txtNoOfDays
        '
        Me.txtNoOfDays.Location = New System.Drawing.Point(399, 95)
        Me.txtNoOfDays.Name = "txtNoOfDays"
        Me.txtNoOfDays.Size = New System.Drawing.Size(148, 20)
        Me.txtNoOfDays.TabIndex = 72
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(23, 239)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl11.TabIndex = 89
        Me.LabelControl11.Text = "Length:"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(316, 150)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl19.TabIndex = 95
        Me.LabelControl19.Text = "Days Run:"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(23, 213)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl10.TabIndex = 88
        Me.LabelControl10.Text = "Bid Date:"
        '
        'txtDate
        '
        Me.txtDate.EditValue = Nothing
        Me.txtDate.Location = New System.Drawing.Point(106, 45)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDate.Size = New System.Drawing.Size(148, 20)
        Me.txtDate.TabIndex = 61
        '
        'txtBidDate
        '
        Me.txtBidDate.EditValue = Nothing
        Me.txtBidDate.Location = New System.Drawing.Point(106, 210)
        Me.txtBidDate.Name = "txtBidDate"
        Me.txtBidDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBidDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtBidDate.Size = New System.Drawing.Size(148, 20)
        Me.txtBidDate.TabIndex = 79
        '
        'txtProjectedProfit
        '
        Me.txtProjectedProfit.Location = New System.Drawing.Point(106, 149)
        Me.txtProjectedProfit.Name = "txtProjectedProfit"
        Me.txtProjectedProfit.Properties.DisplayFormat.FormatString = "c2"
        Me.txtProjectedProfit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtProjectedProfit.Properties.EditFormat.FormatString = "c2"
        Me.txtProjectedProfit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtProjectedProfit.Properties.Mask.EditMask = "c2"
        Me.txtProjectedProfit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtProjectedProfit.Size = New System.Drawing.Size(148, 20)
        Me.txtProjectedProfit.TabIndex = 67
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(23, 187)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl9.TabIndex = 87
        Me.LabelControl9.Text = "Supervisor:"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(23, 48)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl5.TabIndex = 73
        Me.LabelControl5.Text = "Date:"
        '
        'cbSupervisor
        '
        Me.cbSupervisor.Location = New System.Drawing.Point(106, 184)
        Me.cbSupervisor.Name = "cbSupervisor"
        Me.cbSupervisor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbSupervisor.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("IDNO", "ID No.", 18, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("EMPNAME", "Name", 58, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CurrentPosition_Empl", "Position", 28, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.cbSupervisor.Properties.DataSource = Me.SprLoadEmployeeListBindingSource
        Me.cbSupervisor.Properties.DisplayMember = "EMPNAME"
        Me.cbSupervisor.Properties.DropDownRows = 8
        Me.cbSupervisor.Properties.NullText = ""
        Me.cbSupervisor.Properties.PopupWidth = 388
        Me.cbSupervisor.Properties.ValueMember = "INDEXER"
        Me.cbSupervisor.Size = New System.Drawing.Size(148, 20)
        Me.cbSupervisor.TabIndex = 78
        '
        'SprLoadEmployeeListBindingSource
        '
        Me.SprLoadEmployeeListBindingSource.DataMember = "sprLoadEmployeeList"
        Me.SprLoadEmployeeListBindingSource.DataSource = Me.EMPLOYEE_LIST
        '
        'EMPLOYEE_LIST
        '
        Me.EMPLOYEE_LIST.DataSetName = "EMPLOYEE_LIST"
        Me.EMPLOYEE_LIST.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(23, 152)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl18.TabIndex = 94
        Me.LabelControl18.Text = "Projected Profit:"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(553, 98)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl8.TabIndex = 84
        Me.LabelControl8.Text = "(Days)"
        '
        'txtContractPrice
        '
        Me.txtContractPrice.Location = New System.Drawing.Point(106, 123)
        Me.txtContractPrice.Name = "txtContractPrice"
        Me.txtContractPrice.Properties.DisplayFormat.FormatString = "c2"
        Me.txtContractPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtContractPrice.Properties.EditFormat.FormatString = "c2"
        Me.txtContractPrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtContractPrice.Properties.Mask.EditMask = "c2"
        Me.txtContractPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtContractPrice.Size = New System.Drawing.Size(148, 20)
        Me.txtContractPrice.TabIndex = 66
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(23, 22)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl13.TabIndex = 91
        Me.LabelControl13.Text = "Project Code:"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(23, 126)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl17.TabIndex = 93
        Me.LabelControl17.Text = "Contract Price:"
        '
        'cbProjectType
        '
        Me.cbProjectType.Location = New System.Drawing.Point(399, 19)
        Me.cbProjectType.Name = "cbProjectType"
        Me.cbProjectType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbProjectType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TYPE_NAME", "Type", 68, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.cbProjectType.Properties.DataSource = Me.SprLoadProjectTypesBindingSource
        Me.cbProjectType.Properties.DisplayMember = "TYPE_NAME"
        Me.cbProjectType.Properties.DropDownRows = 8
        Me.cbProjectType.Properties.NullText = ""
        Me.cbProjectType.Properties.ValueMember = "INDEXER"
        Me.cbProjectType.Size = New System.Drawing.Size(148, 20)
        Me.cbProjectType.TabIndex = 69
        '
        'SprLoadProjectTypesBindingSource
        '
        Me.SprLoadProjectTypesBindingSource.DataMember = "sprLoadProjectTypes"
        Me.SprLoadProjectTypesBindingSource.DataSource = Me.PROJECT_TYPES
        '
        'PROJECT_TYPES
        '
        Me.PROJECT_TYPES.DataSetName = "PROJECT_TYPES"
        Me.PROJECT_TYPES.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(317, 22)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl14.TabIndex = 92
        Me.LabelControl14.Text = "Type:"
        '
        'txtRemarks
        '
        Me.txtRemarks.Location = New System.Drawing.Point(663, 25)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(233, 92)
        Me.txtRemarks.TabIndex = 77
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(612, 27)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl6.TabIndex = 74
        Me.LabelControl6.Text = "Remarks:"
        '
        'cmdCloseProject
        '
        Me.cmdCloseProject.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCloseProject.Location = New System.Drawing.Point(365, 677)
        Me.cmdCloseProject.Name = "cmdCloseProject"
        Me.cmdCloseProject.Size = New System.Drawing.Size(105, 41)
        Me.cmdCloseProject.TabIndex = 107
        Me.cmdCloseProject.Text = "Cl&ose Project"
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(476, 677)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(105, 41)
        Me.cmdPrint.TabIndex = 106
        Me.cmdPrint.Text = "&Print"
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Location = New System.Drawing.Point(698, 677)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(105, 41)
        Me.cmdDelete.TabIndex = 105
        Me.cmdDelete.Text = "&Delete"
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRefresh.Location = New System.Drawing.Point(587, 677)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(105, 41)
        Me.cmdRefresh.TabIndex = 104
        Me.cmdRefresh.Text = "&Refresh"
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNew.Location = New System.Drawing.Point(809, 677)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(105, 41)
        Me.cmdNew.TabIndex = 103
        Me.cmdNew.Text = "&New"
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Location = New System.Drawing.Point(920, 677)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(105, 41)
        Me.cmdSave.TabIndex = 102
        Me.cmdSave.Text = "&Save"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Location = New System.Drawing.Point(1031, 677)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(105, 41)
        Me.cmdClose.TabIndex = 101
        Me.cmdClose.Text = "&Close"
        '
        'SprLoadCustomerListsTableAdapter
        '
        Me.SprLoadCustomerListsTableAdapter.ClearBeforeFill = True
        '
        'SprLoadEmployeeListTableAdapter
        '
        Me.SprLoadEmployeeListTableAdapter.ClearBeforeFill = True
        '
        'SprLoadProjectTypesTableAdapter
        '
        Me.SprLoadProjectTypesTableAdapter.ClearBeforeFill = True
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 12)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1133, 659)
        Me.XtraTabControl1.TabIndex = 108
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.LabelControl13)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl17)
        Me.XtraTabPage1.Controls.Add(Me.txtContractPrice)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl18)
        Me.XtraTabPage1.Controls.Add(Me.cbSupervisor)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl5)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl9)
        Me.XtraTabPage1.Controls.Add(Me.txtProjectedProfit)
        Me.XtraTabPage1.Controls.Add(Me.txtBidDate)
        Me.XtraTabPage1.Controls.Add(Me.chkActive)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl24)
        Me.XtraTabPage1.Controls.Add(Me.chkFinished)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl25)
        Me.XtraTabPage1.Controls.Add(Me.txtRemarks)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl6)
        Me.XtraTabPage1.Controls.Add(Me.txtEndDate)
        Me.XtraTabPage1.Controls.Add(Me.txtDate)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl10)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl23)
        Me.XtraTabPage1.Controls.Add(Me.txtProjectCode)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl11)
        Me.XtraTabPage1.Controls.Add(Me.txtStartDate)
        Me.XtraTabPage1.Controls.Add(Me.PopupContainerEdit1)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl3)
        Me.XtraTabPage1.Controls.Add(Me.txtLength)
        Me.XtraTabPage1.Controls.Add(Me.txtLocation)
        Me.XtraTabPage1.Controls.Add(Me.txtLevels)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl4)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl12)
        Me.XtraTabPage1.Controls.Add(Me.txtDaysRun)
        Me.XtraTabPage1.Controls.Add(Me.txtWidth)
        Me.XtraTabPage1.Controls.Add(Me.txtNoOfDays)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl20)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl19)
        Me.XtraTabPage1.Controls.Add(Me.txtContractName)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl8)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl1)
        Me.XtraTabPage1.Controls.Add(Me.cbProjectType)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl2)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl14)
        Me.XtraTabPage1.Controls.Add(Me.txtClient)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(918, 631)
        Me.XtraTabPage1.Text = "Main Info"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.SplitContainerControl1)
        Me.XtraTabPage2.Controls.Add(Me.chkSaturday)
        Me.XtraTabPage2.Controls.Add(Me.chkFriday)
        Me.XtraTabPage2.Controls.Add(Me.chkThursday)
        Me.XtraTabPage2.Controls.Add(Me.chkWednesday)
        Me.XtraTabPage2.Controls.Add(Me.chkTuesday)
        Me.XtraTabPage2.Controls.Add(Me.chkMonday)
        Me.XtraTabPage2.Controls.Add(Me.chkSunday)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl7)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1127, 631)
        Me.XtraTabPage2.Text = "Options"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Location = New System.Drawing.Point(20, 25)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl7.TabIndex = 0
        Me.LabelControl7.Text = "Working Days"
        '
        'chkSunday
        '
        Me.chkSunday.Location = New System.Drawing.Point(46, 51)
        Me.chkSunday.Name = "chkSunday"
        Me.chkSunday.Properties.Caption = "Sunday"
        Me.chkSunday.Size = New System.Drawing.Size(106, 19)
        Me.chkSunday.TabIndex = 1
        '
        'chkMonday
        '
        Me.chkMonday.Location = New System.Drawing.Point(46, 76)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Properties.Caption = "Monday"
        Me.chkMonday.Size = New System.Drawing.Size(106, 19)
        Me.chkMonday.TabIndex = 2
        '
        'chkTuesday
        '
        Me.chkTuesday.Location = New System.Drawing.Point(46, 101)
        Me.chkTuesday.Name = "chkTuesday"
        Me.chkTuesday.Properties.Caption = "Tuesday"
        Me.chkTuesday.Size = New System.Drawing.Size(106, 19)
        Me.chkTuesday.TabIndex = 3
        '
        'chkWednesday
        '
        Me.chkWednesday.Location = New System.Drawing.Point(46, 126)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Properties.Caption = "Wednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(106, 19)
        Me.chkWednesday.TabIndex = 4
        '
        'chkThursday
        '
        Me.chkThursday.Location = New System.Drawing.Point(46, 151)
        Me.chkThursday.Name = "chkThursday"
        Me.chkThursday.Properties.Caption = "Thursday"
        Me.chkThursday.Size = New System.Drawing.Size(106, 19)
        Me.chkThursday.TabIndex = 5
        '
        'chkFriday
        '
        Me.chkFriday.Location = New System.Drawing.Point(46, 176)
        Me.chkFriday.Name = "chkFriday"
        Me.chkFriday.Properties.Caption = "Friday"
        Me.chkFriday.Size = New System.Drawing.Size(106, 19)
        Me.chkFriday.TabIndex = 6
        '
        'chkSaturday
        '
        Me.chkSaturday.Location = New System.Drawing.Point(46, 201)
        Me.chkSaturday.Name = "chkSaturday"
        Me.chkSaturday.Properties.Caption = "Saturday"
        Me.chkSaturday.Size = New System.Drawing.Size(106, 19)
        Me.chkSaturday.TabIndex = 7
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(530, 580)
        Me.GridControl1.TabIndex = 8
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDESCRIPTION, Me.colEVENT_DATE})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainerControl1.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.None
        Me.SplitContainerControl1.Location = New System.Drawing.Point(158, 25)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GridControl1)
        Me.SplitContainerControl1.Panel1.ShowCaption = True
        Me.SplitContainerControl1.Panel1.Text = "Holidays"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GridControl2)
        Me.SplitContainerControl1.Panel2.ShowCaption = True
        Me.SplitContainerControl1.Panel2.Text = "Weather"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(966, 603)
        Me.SplitContainerControl1.SplitterPosition = 534
        Me.SplitContainerControl1.TabIndex = 9
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'colDESCRIPTION
        '
        Me.colDESCRIPTION.Caption = "Description"
        Me.colDESCRIPTION.FieldName = "DESCRIPTION"
        Me.colDESCRIPTION.Name = "colDESCRIPTION"
        Me.colDESCRIPTION.Visible = True
        Me.colDESCRIPTION.VisibleIndex = 0
        Me.colDESCRIPTION.Width = 269
        '
        'colEVENT_DATE
        '
        Me.colEVENT_DATE.Caption = "Date"
        Me.colEVENT_DATE.FieldName = "EVENT_DATE"
        Me.colEVENT_DATE.Name = "colEVENT_DATE"
        Me.colEVENT_DATE.Visible = True
        Me.colEVENT_DATE.VisibleIndex = 1
        Me.colEVENT_DATE.Width = 112
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(423, 580)
        Me.GridControl2.TabIndex = 9
        Me.GridControl2.UseEmbeddedNavigator = True
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Description"
        Me.GridColumn1.FieldName = "DESCRIPTION"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 269
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Date"
        Me.GridColumn2.FieldName = "EVENT_DATE"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 112
        '
        'frmProject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1144, 730)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.cmdCloseProject)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.popCompletion)
        Me.Name = "frmProject"
        Me.Text = "Project Management"
        CType(Me.txtProjectCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupContainerEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popCompletion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popCompletion.ResumeLayout(False)
        Me.popCompletion.PerformLayout()
        CType(Me.txtCompletionAsToDuration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompletionAsToCost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLevels.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFinished.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadCustomerListsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CUSTOMER_LIST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContractName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDaysRun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNoOfDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBidDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBidDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProjectedProfit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbSupervisor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadEmployeeListBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EMPLOYEE_LIST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContractPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbProjectType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadProjectTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PROJECT_TYPES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage2.PerformLayout()
        CType(Me.chkSunday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMonday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTuesday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWednesday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkThursday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFriday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSaturday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
