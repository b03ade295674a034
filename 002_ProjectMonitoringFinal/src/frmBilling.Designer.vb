<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBilling
    Inherits DevExpress.XtraEditors.XtraForm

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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTransNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtTransDate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cboSubcontractors = New DevExpress.XtraEditors.LookUpEdit()
        Me.TblVendorsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SUBCONTRACTORS = New ProjectMonitoringFinal.SUBCONTRACTORS()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TblVendorsTableAdapter = New ProjectMonitoringFinal.SUBCONTRACTORSTableAdapters.tblVendorsTableAdapter()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cboProjects = New DevExpress.XtraEditors.LookUpEdit()
        Me.SprLoadProjectsAllBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PROJECTS_ALL = New ProjectMonitoringFinal.PROJECTS_ALL()
        Me.SprLoadProjectsAllTableAdapter = New ProjectMonitoringFinal.PROJECTS_ALLTableAdapters.sprLoadProjectsAllTableAdapter()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colTaskCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTaskName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colBAMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colWTPERITEM = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colP_PREVIOUS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colP_THISPERIOD = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.repPercentage = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colP_TODATE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colA_PREVIOUS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colA_THISPERIOD = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.repCurrency = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colA_TODATE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNew = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdLoadDetails = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTotalAmount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.txtApprovedByAll = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCheckedBy = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtApprovedBy = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtHousekeepingAndSafety = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtConforme = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRecommendingApproval = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtConfirmedAsToQuality = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPreparedBy = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtTransNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTransDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSubcontractors.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblVendorsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SUBCONTRACTORS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProjects.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadProjectsAllBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PROJECTS_ALL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repPercentage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.txtApprovedByAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCheckedBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtApprovedBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHousekeepingAndSafety.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConforme.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecommendingApproval.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConfirmedAsToQuality.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPreparedBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(16, 17)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Trans No"
        '
        'txtTransNo
        '
        Me.txtTransNo.Location = New System.Drawing.Point(104, 14)
        Me.txtTransNo.Name = "txtTransNo"
        Me.txtTransNo.Properties.ReadOnly = True
        Me.txtTransNo.Size = New System.Drawing.Size(153, 20)
        Me.txtTransNo.TabIndex = 1
        '
        'txtTransDate
        '
        Me.txtTransDate.Location = New System.Drawing.Point(104, 40)
        Me.txtTransDate.Name = "txtTransDate"
        Me.txtTransDate.Properties.DisplayFormat.FormatString = "d"
        Me.txtTransDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtTransDate.Properties.EditFormat.FormatString = "d"
        Me.txtTransDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtTransDate.Properties.Mask.EditMask = "d"
        Me.txtTransDate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
        Me.txtTransDate.Size = New System.Drawing.Size(153, 20)
        Me.txtTransDate.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(16, 43)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Trans Date"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(263, 17)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "[F2] - Lookup"
        '
        'cboSubcontractors
        '
        Me.cboSubcontractors.Location = New System.Drawing.Point(104, 66)
        Me.cboSubcontractors.Name = "cboSubcontractors"
        Me.cboSubcontractors.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSubcontractors.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("VENDORNAME", "Vendor", 88, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.cboSubcontractors.Properties.DataSource = Me.TblVendorsBindingSource
        Me.cboSubcontractors.Properties.DisplayMember = "VENDORNAME"
        Me.cboSubcontractors.Properties.DropDownRows = 8
        Me.cboSubcontractors.Properties.NullText = ""
        Me.cboSubcontractors.Properties.ValueMember = "INDEXER"
        Me.cboSubcontractors.Size = New System.Drawing.Size(223, 20)
        Me.cboSubcontractors.TabIndex = 5
        '
        'TblVendorsBindingSource
        '
        Me.TblVendorsBindingSource.DataMember = "tblVendors"
        Me.TblVendorsBindingSource.DataSource = Me.SUBCONTRACTORS
        '
        'SUBCONTRACTORS
        '
        Me.SUBCONTRACTORS.DataSetName = "SUBCONTRACTORS"
        Me.SUBCONTRACTORS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(16, 69)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "Sub Contractor"
        '
        'TblVendorsTableAdapter
        '
        Me.TblVendorsTableAdapter.ClearBeforeFill = True
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(361, 12)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl5.TabIndex = 7
        Me.LabelControl5.Text = "Remarks"
        '
        'txtRemarks
        '
        Me.txtRemarks.Location = New System.Drawing.Point(408, 12)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(288, 72)
        Me.txtRemarks.TabIndex = 8
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(16, 95)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl6.TabIndex = 10
        Me.LabelControl6.Text = "Project"
        '
        'cboProjects
        '
        Me.cboProjects.Location = New System.Drawing.Point(104, 92)
        Me.cboProjects.Name = "cboProjects"
        Me.cboProjects.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboProjects.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CONTRACTNAME", "Project", 88, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.cboProjects.Properties.DataSource = Me.SprLoadProjectsAllBindingSource
        Me.cboProjects.Properties.DisplayMember = "CONTRACTNAME"
        Me.cboProjects.Properties.DropDownRows = 8
        Me.cboProjects.Properties.NullText = ""
        Me.cboProjects.Properties.ValueMember = "INDEXER"
        Me.cboProjects.Size = New System.Drawing.Size(223, 20)
        Me.cboProjects.TabIndex = 9
        '
        'SprLoadProjectsAllBindingSource
        '
        Me.SprLoadProjectsAllBindingSource.DataMember = "sprLoadProjectsAll"
        Me.SprLoadProjectsAllBindingSource.DataSource = Me.PROJECTS_ALL
        '
        'PROJECTS_ALL
        '
        Me.PROJECTS_ALL.DataSetName = "PROJECTS_ALL"
        Me.PROJECTS_ALL.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SprLoadProjectsAllTableAdapter
        '
        Me.SprLoadProjectsAllTableAdapter.ClearBeforeFill = True
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(3, 3)
        Me.GridControl1.MainView = Me.BandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repPercentage, Me.repCurrency})
        Me.GridControl1.Size = New System.Drawing.Size(915, 445)
        Me.GridControl1.TabIndex = 11
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.gridBand2, Me.gridBand3, Me.gridBand4})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colTaskCode, Me.colTaskName, Me.colBAMOUNT, Me.colWTPERITEM, Me.colP_PREVIOUS, Me.colP_THISPERIOD, Me.colP_TODATE, Me.colA_PREVIOUS, Me.colA_THISPERIOD, Me.colA_TODATE})
        Me.BandedGridView1.GridControl = Me.GridControl1
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsView.ColumnAutoWidth = False
        Me.BandedGridView1.OptionsView.ShowFooter = True
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.Columns.Add(Me.colTaskCode)
        Me.GridBand1.Columns.Add(Me.colTaskName)
        Me.GridBand1.Columns.Add(Me.colBAMOUNT)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 372
        '
        'colTaskCode
        '
        Me.colTaskCode.Caption = "Task Code"
        Me.colTaskCode.FieldName = "TaskCode"
        Me.colTaskCode.Name = "colTaskCode"
        Me.colTaskCode.OptionsColumn.AllowEdit = False
        Me.colTaskCode.Visible = True
        Me.colTaskCode.Width = 97
        '
        'colTaskName
        '
        Me.colTaskName.Caption = "Task Name"
        Me.colTaskName.FieldName = "TaskName"
        Me.colTaskName.Name = "colTaskName"
        Me.colTaskName.Visible = True
        Me.colTaskName.Width = 140
        '
        'colBAMOUNT
        '
        Me.colBAMOUNT.Caption = "Contract Amount"
        Me.colBAMOUNT.DisplayFormat.FormatString = "c2"
        Me.colBAMOUNT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBAMOUNT.FieldName = "BAMOUNT"
        Me.colBAMOUNT.Name = "colBAMOUNT"
        Me.colBAMOUNT.OptionsColumn.AllowEdit = False
        Me.colBAMOUNT.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BAMOUNT", "{0:c2}")})
        Me.colBAMOUNT.Visible = True
        Me.colBAMOUNT.Width = 135
        '
        'gridBand2
        '
        Me.gridBand2.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand2.Caption = "PERCENTAGE"
        Me.gridBand2.Columns.Add(Me.colWTPERITEM)
        Me.gridBand2.Name = "gridBand2"
        Me.gridBand2.Width = 103
        '
        'colWTPERITEM
        '
        Me.colWTPERITEM.Caption = "WT. Per Item"
        Me.colWTPERITEM.DisplayFormat.FormatString = "p2"
        Me.colWTPERITEM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colWTPERITEM.FieldName = "WTPERITEM"
        Me.colWTPERITEM.Name = "colWTPERITEM"
        Me.colWTPERITEM.OptionsColumn.AllowEdit = False
        Me.colWTPERITEM.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "WTPERITEM", "{0:p2}")})
        Me.colWTPERITEM.Visible = True
        Me.colWTPERITEM.Width = 103
        '
        'gridBand3
        '
        Me.gridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand3.Caption = "Percentage (%)"
        Me.gridBand3.Columns.Add(Me.colP_PREVIOUS)
        Me.gridBand3.Columns.Add(Me.colP_THISPERIOD)
        Me.gridBand3.Columns.Add(Me.colP_TODATE)
        Me.gridBand3.Name = "gridBand3"
        Me.gridBand3.Width = 245
        '
        'colP_PREVIOUS
        '
        Me.colP_PREVIOUS.Caption = "Previous"
        Me.colP_PREVIOUS.DisplayFormat.FormatString = "p2"
        Me.colP_PREVIOUS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colP_PREVIOUS.FieldName = "P_PREVIOUS"
        Me.colP_PREVIOUS.Name = "colP_PREVIOUS"
        Me.colP_PREVIOUS.OptionsColumn.AllowEdit = False
        Me.colP_PREVIOUS.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "P_PREVIOUS", "{0:p2}")})
        Me.colP_PREVIOUS.Visible = True
        Me.colP_PREVIOUS.Width = 92
        '
        'colP_THISPERIOD
        '
        Me.colP_THISPERIOD.Caption = "This Period"
        Me.colP_THISPERIOD.ColumnEdit = Me.repPercentage
        Me.colP_THISPERIOD.DisplayFormat.FormatString = "p2"
        Me.colP_THISPERIOD.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colP_THISPERIOD.FieldName = "P_THISPERIOD"
        Me.colP_THISPERIOD.Name = "colP_THISPERIOD"
        Me.colP_THISPERIOD.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "P_THISPERIOD", "{0:p2}")})
        Me.colP_THISPERIOD.Visible = True
        Me.colP_THISPERIOD.Width = 76
        '
        'repPercentage
        '
        Me.repPercentage.AutoHeight = False
        Me.repPercentage.DisplayFormat.FormatString = "p2"
        Me.repPercentage.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repPercentage.EditFormat.FormatString = "p2"
        Me.repPercentage.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repPercentage.Mask.EditMask = "p2"
        Me.repPercentage.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.repPercentage.Name = "repPercentage"
        '
        'colP_TODATE
        '
        Me.colP_TODATE.Caption = "To Date"
        Me.colP_TODATE.DisplayFormat.FormatString = "p2"
        Me.colP_TODATE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colP_TODATE.FieldName = "P_TODATE"
        Me.colP_TODATE.Name = "colP_TODATE"
        Me.colP_TODATE.OptionsColumn.AllowEdit = False
        Me.colP_TODATE.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "P_TODATE", "{0:p2}")})
        Me.colP_TODATE.Visible = True
        Me.colP_TODATE.Width = 77
        '
        'gridBand4
        '
        Me.gridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand4.Caption = "Accomplished"
        Me.gridBand4.Columns.Add(Me.colA_PREVIOUS)
        Me.gridBand4.Columns.Add(Me.colA_THISPERIOD)
        Me.gridBand4.Columns.Add(Me.colA_TODATE)
        Me.gridBand4.Name = "gridBand4"
        Me.gridBand4.Width = 303
        '
        'colA_PREVIOUS
        '
        Me.colA_PREVIOUS.Caption = "Previous"
        Me.colA_PREVIOUS.DisplayFormat.FormatString = "c2"
        Me.colA_PREVIOUS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colA_PREVIOUS.FieldName = "A_PREVIOUS"
        Me.colA_PREVIOUS.Name = "colA_PREVIOUS"
        Me.colA_PREVIOUS.OptionsColumn.AllowEdit = False
        Me.colA_PREVIOUS.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "A_PREVIOUS", "{0:c2}")})
        Me.colA_PREVIOUS.Visible = True
        Me.colA_PREVIOUS.Width = 103
        '
        'colA_THISPERIOD
        '
        Me.colA_THISPERIOD.Caption = "This Period"
        Me.colA_THISPERIOD.ColumnEdit = Me.repCurrency
        Me.colA_THISPERIOD.DisplayFormat.FormatString = "c2"
        Me.colA_THISPERIOD.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colA_THISPERIOD.FieldName = "A_THISPERIOD"
        Me.colA_THISPERIOD.Name = "colA_THISPERIOD"
        Me.colA_THISPERIOD.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "A_THISPERIOD", "{0:c2}")})
        Me.colA_THISPERIOD.Visible = True
        Me.colA_THISPERIOD.Width = 118
        '
        'repCurrency
        '
        Me.repCurrency.AutoHeight = False
        Me.repCurrency.DisplayFormat.FormatString = "c2"
        Me.repCurrency.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repCurrency.EditFormat.FormatString = "c2"
        Me.repCurrency.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repCurrency.Mask.EditMask = "c2"
        Me.repCurrency.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.repCurrency.Name = "repCurrency"
        '
        'colA_TODATE
        '
        Me.colA_TODATE.Caption = "To Date"
        Me.colA_TODATE.DisplayFormat.FormatString = "c2"
        Me.colA_TODATE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colA_TODATE.FieldName = "A_TODATE"
        Me.colA_TODATE.Name = "colA_TODATE"
        Me.colA_TODATE.OptionsColumn.AllowEdit = False
        Me.colA_TODATE.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "A_TODATE", "{0:c2}")})
        Me.colA_TODATE.Visible = True
        Me.colA_TODATE.Width = 82
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Location = New System.Drawing.Point(841, 635)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(102, 36)
        Me.cmdClose.TabIndex = 12
        Me.cmdClose.Text = "&Close"
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Location = New System.Drawing.Point(735, 635)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(102, 36)
        Me.cmdSave.TabIndex = 13
        Me.cmdSave.Text = "&Save"
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNew.Location = New System.Drawing.Point(629, 635)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(102, 36)
        Me.cmdNew.TabIndex = 14
        Me.cmdNew.Text = "&New"
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Location = New System.Drawing.Point(523, 635)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(102, 36)
        Me.cmdDelete.TabIndex = 15
        Me.cmdDelete.Text = "&Delete"
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(417, 635)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(102, 36)
        Me.cmdPrint.TabIndex = 16
        Me.cmdPrint.Text = "&Print"
        '
        'cmdLoadDetails
        '
        Me.cmdLoadDetails.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdLoadDetails.Location = New System.Drawing.Point(327, 94)
        Me.cmdLoadDetails.Name = "cmdLoadDetails"
        Me.cmdLoadDetails.Size = New System.Drawing.Size(31, 18)
        Me.cmdLoadDetails.TabIndex = 17
        Me.cmdLoadDetails.Text = "..."
        '
        'txtTotalAmount
        '
        Me.txtTotalAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalAmount.Location = New System.Drawing.Point(735, 609)
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalAmount.Properties.Appearance.Options.UseFont = True
        Me.txtTotalAmount.Properties.DisplayFormat.FormatString = "c2"
        Me.txtTotalAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalAmount.Properties.EditFormat.FormatString = "c2"
        Me.txtTotalAmount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalAmount.Properties.ReadOnly = True
        Me.txtTotalAmount.Size = New System.Drawing.Size(208, 22)
        Me.txtTotalAmount.TabIndex = 19
        '
        'LabelControl7
        '
        Me.LabelControl7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Location = New System.Drawing.Point(644, 612)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(87, 16)
        Me.LabelControl7.TabIndex = 18
        Me.LabelControl7.Text = "Total Amount"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(16, 123)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(927, 479)
        Me.XtraTabControl1.TabIndex = 20
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GridControl1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(921, 451)
        Me.XtraTabPage1.Text = "Details"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.txtApprovedByAll)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl21)
        Me.XtraTabPage2.Controls.Add(Me.txtCheckedBy)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl22)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl20)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl18)
        Me.XtraTabPage2.Controls.Add(Me.txtApprovedBy)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl19)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl16)
        Me.XtraTabPage2.Controls.Add(Me.txtHousekeepingAndSafety)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl17)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl14)
        Me.XtraTabPage2.Controls.Add(Me.txtConforme)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl15)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl12)
        Me.XtraTabPage2.Controls.Add(Me.txtRecommendingApproval)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl13)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl10)
        Me.XtraTabPage2.Controls.Add(Me.txtConfirmedAsToQuality)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl11)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl9)
        Me.XtraTabPage2.Controls.Add(Me.txtPreparedBy)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl8)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(921, 451)
        Me.XtraTabPage2.Text = "Other Info"
        '
        'txtApprovedByAll
        '
        Me.txtApprovedByAll.Location = New System.Drawing.Point(293, 267)
        Me.txtApprovedByAll.Name = "txtApprovedByAll"
        Me.txtApprovedByAll.Size = New System.Drawing.Size(179, 20)
        Me.txtApprovedByAll.TabIndex = 24
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(293, 247)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl21.TabIndex = 23
        Me.LabelControl21.Text = "Approved By"
        '
        'txtCheckedBy
        '
        Me.txtCheckedBy.Location = New System.Drawing.Point(32, 267)
        Me.txtCheckedBy.Name = "txtCheckedBy"
        Me.txtCheckedBy.Size = New System.Drawing.Size(179, 20)
        Me.txtCheckedBy.TabIndex = 22
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(32, 247)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl22.TabIndex = 21
        Me.LabelControl22.Text = "Checked By"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Location = New System.Drawing.Point(32, 210)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(126, 13)
        Me.LabelControl20.TabIndex = 20
        Me.LabelControl20.Text = "C - Accounting Section"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Location = New System.Drawing.Point(564, 173)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(115, 13)
        Me.LabelControl18.TabIndex = 19
        Me.LabelControl18.Text = "Assist. Project Manager"
        '
        'txtApprovedBy
        '
        Me.txtApprovedBy.Location = New System.Drawing.Point(535, 147)
        Me.txtApprovedBy.Name = "txtApprovedBy"
        Me.txtApprovedBy.Size = New System.Drawing.Size(179, 20)
        Me.txtApprovedBy.TabIndex = 18
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(535, 127)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl19.TabIndex = 17
        Me.LabelControl19.Text = "Approved by"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Location = New System.Drawing.Point(336, 173)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl16.TabIndex = 16
        Me.LabelControl16.Text = "Safety Officer"
        '
        'txtHousekeepingAndSafety
        '
        Me.txtHousekeepingAndSafety.Location = New System.Drawing.Point(293, 147)
        Me.txtHousekeepingAndSafety.Name = "txtHousekeepingAndSafety"
        Me.txtHousekeepingAndSafety.Size = New System.Drawing.Size(179, 20)
        Me.txtHousekeepingAndSafety.TabIndex = 15
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(293, 127)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(112, 13)
        Me.LabelControl17.TabIndex = 14
        Me.LabelControl17.Text = "Housekeeping && Safety"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Location = New System.Drawing.Point(87, 173)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl14.TabIndex = 13
        Me.LabelControl14.Text = "Contractor"
        '
        'txtConforme
        '
        Me.txtConforme.Location = New System.Drawing.Point(32, 147)
        Me.txtConforme.Name = "txtConforme"
        Me.txtConforme.Size = New System.Drawing.Size(179, 20)
        Me.txtConforme.TabIndex = 12
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(32, 127)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl15.TabIndex = 11
        Me.LabelControl15.Text = "Conforme"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Location = New System.Drawing.Point(564, 79)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(115, 13)
        Me.LabelControl12.TabIndex = 10
        Me.LabelControl12.Text = "Assist. Project Manager"
        '
        'txtRecommendingApproval
        '
        Me.txtRecommendingApproval.Location = New System.Drawing.Point(535, 53)
        Me.txtRecommendingApproval.Name = "txtRecommendingApproval"
        Me.txtRecommendingApproval.Size = New System.Drawing.Size(179, 20)
        Me.txtRecommendingApproval.TabIndex = 9
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(535, 33)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(122, 13)
        Me.LabelControl13.TabIndex = 8
        Me.LabelControl13.Text = "Recommending Approval:"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Location = New System.Drawing.Point(336, 79)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl10.TabIndex = 7
        Me.LabelControl10.Text = "QC/QA Architect"
        '
        'txtConfirmedAsToQuality
        '
        Me.txtConfirmedAsToQuality.Location = New System.Drawing.Point(293, 53)
        Me.txtConfirmedAsToQuality.Name = "txtConfirmedAsToQuality"
        Me.txtConfirmedAsToQuality.Size = New System.Drawing.Size(179, 20)
        Me.txtConfirmedAsToQuality.TabIndex = 6
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(293, 33)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(168, 13)
        Me.LabelControl11.TabIndex = 5
        Me.LabelControl11.Text = "Confirmed as to Quality && Quantity"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Location = New System.Drawing.Point(72, 79)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl9.TabIndex = 4
        Me.LabelControl9.Text = "Electrical Engineer"
        '
        'txtPreparedBy
        '
        Me.txtPreparedBy.Location = New System.Drawing.Point(32, 53)
        Me.txtPreparedBy.Name = "txtPreparedBy"
        Me.txtPreparedBy.Size = New System.Drawing.Size(179, 20)
        Me.txtPreparedBy.TabIndex = 3
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(32, 33)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl8.TabIndex = 2
        Me.LabelControl8.Text = "Prepared By"
        '
        'frmBilling
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(949, 682)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.txtTotalAmount)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.cmdLoadDetails)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.cboProjects)
        Me.Controls.Add(Me.txtRemarks)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.cboSubcontractors)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtTransDate)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtTransNo)
        Me.Controls.Add(Me.LabelControl1)
        Me.Name = "frmBilling"
        Me.Text = "Subcon Billing"
        CType(Me.txtTransNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTransDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSubcontractors.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblVendorsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SUBCONTRACTORS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProjects.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadProjectsAllBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PROJECTS_ALL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repPercentage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repCurrency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage2.PerformLayout()
        CType(Me.txtApprovedByAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCheckedBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtApprovedBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHousekeepingAndSafety.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConforme.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecommendingApproval.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConfirmedAsToQuality.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPreparedBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTransNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTransDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboSubcontractors As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SUBCONTRACTORS As ProjectMonitoringFinal.SUBCONTRACTORS
    Friend WithEvents TblVendorsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblVendorsTableAdapter As ProjectMonitoringFinal.SUBCONTRACTORSTableAdapters.tblVendorsTableAdapter
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRemarks As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboProjects As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SprLoadProjectsAllBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PROJECTS_ALL As ProjectMonitoringFinal.PROJECTS_ALL
    Friend WithEvents SprLoadProjectsAllTableAdapter As ProjectMonitoringFinal.PROJECTS_ALLTableAdapters.sprLoadProjectsAllTableAdapter
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colTaskCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colTaskName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colBAMOUNT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colWTPERITEM As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colP_PREVIOUS As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colP_THISPERIOD As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents repPercentage As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colP_TODATE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colA_PREVIOUS As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colA_THISPERIOD As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents repCurrency As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colA_TODATE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdLoadDetails As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtTotalAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtConfirmedAsToQuality As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPreparedBy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtConforme As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRecommendingApproval As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtApprovedBy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHousekeepingAndSafety As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCheckedBy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtApprovedByAll As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
End Class
