Partial Class frmJobDetails
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cboProject = New DevExpress.XtraEditors.LookUpEdit()
        Me.SprLoadProjectsAllBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PROJECTS_ALL = New ProjectMonitoringFinal.PROJECTS_ALL()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SprLoadProjectsAllTableAdapter = New ProjectMonitoringFinal.PROJECTS_ALLTableAdapters.sprLoadProjectsAllTableAdapter()
        Me.UltraGanttView1 = New Infragistics.Win.UltraWinGanttView.UltraGanttView()
        Me.UltraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.lnkRemoveRawItem = New System.Windows.Forms.LinkLabel()
        Me.lnkAddRawItem = New System.Windows.Forms.LinkLabel()
        Me.gridMaterials = New DevExpress.XtraGrid.GridControl()
        Me.SprLoadProjectMaterialsSectionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PROJECT_MATERIALS = New ProjectMonitoringFinal.PROJECT_MATERIALS()
        Me.viewMaterials = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand27 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colDetails = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.popup = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.PopupContainerControl1 = New DevExpress.XtraEditors.PopupContainerControl()
        Me.gridlookup = New DevExpress.XtraGrid.GridControl()
        Me.SprLoadUnitMsrForSupplierBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UNITMEASURE_FOR_SUPPLIER = New ProjectMonitoringFinal.UNITMEASURE_FOR_SUPPLIER()
        Me.gridviewlookup = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUNITMSR_INDEXER1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.TblItemUnitMeasuresBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UNITMEASURE = New ProjectMonitoringFinal.UNITMEASURE()
        Me.colCONVERSION = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUNITCOST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colINDEXER = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMASTER_ID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTYPE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colITEM_INDEXER = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSEQNO = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSALES_DESCRIPTION = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colUNITMEASURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.repUnitMsr = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colQUANTITY = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.repQTY = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colUNITPRICE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.repPriceEditor = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colAMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colBQUANTITY = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colBUNITPRICE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colBAMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colAQUANTITY = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAUNITPRICE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAAMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand28 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colVARIANCE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colVARIANCEP = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand33 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colVARIANCE11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colVARIANCEP11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.repMaterials = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.gridEquipment = New DevExpress.XtraGrid.GridControl()
        Me.SprLoadProjectEquipmentSectionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PROJECT_EQUIPMENT = New ProjectMonitoringFinal.PROJECT_EQUIPMENT()
        Me.viewEquipment = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colINDEXER1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMASTER_ID1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTYPE1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colITEM_INDEXER1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.repEquipments = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SprLoadItemsEquipmentBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ITEM_INQUIRY_EQUIPMENTS = New ProjectMonitoringFinal.ITEM_INQUIRY_EQUIPMENTS()
        Me.colSEQNO1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSALES_DESCRIPTION1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colUNITMEASURE1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colQUANTITY1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.repQTY1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colUNITPRICE1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.repPrice = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colAMOUNT1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand9 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colBQUANTITY1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colBUNITPRICE1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colBAMOUNT1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand10 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colAQUANTITY1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAUNITPRICE1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAAMOUNT1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand29 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colVARIANCE1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colVARIANCEP1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand34 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colVARIANCE12 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colVARIANCEP12 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.gridLabor = New DevExpress.XtraGrid.GridControl()
        Me.SprLoadProjectLaborSectionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PROJECT_LABOR = New ProjectMonitoringFinal.PROJECT_LABOR()
        Me.viewLabor = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand11 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colINDEXER2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMASTER_ID2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colDESCRIPTION = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.repPosition = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SprLoadEmployeePositionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EMPLOYEE_POSITIONS = New ProjectMonitoringFinal.EMPLOYEE_POSITIONS()
        Me.colSEQNO2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand12 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colUNITMEASURE2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand13 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colQUANTITY2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.repQty2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colUNITPRICE2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.repPrice2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colAMOUNT2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand14 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colBQUANTITY2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colBUNITPRICE2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colBAMOUNT2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand15 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colAQUANTITY2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAUNITPRICE2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAAMOUNT2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand30 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colVARIANCE2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colVARIANCEP2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand35 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colVARIANCE13 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colVARIANCEP13 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.gridSubcon = New DevExpress.XtraGrid.GridControl()
        Me.SprLoadProjectSubConSectionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SUBCON_SECTION = New ProjectMonitoringFinal.SUBCON_SECTION()
        Me.viewSubCon = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand16 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.TblVendorsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SUBCONTRACTORS = New ProjectMonitoringFinal.SUBCONTRACTORS()
        Me.BandedGridColumn4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand17 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand18 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn8 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand19 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand20 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn14 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand21 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn15 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn16 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand22 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn17 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn18 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SprLoadProjectMaterialsSectionTableAdapter = New ProjectMonitoringFinal.PROJECT_MATERIALSTableAdapters.sprLoadProjectMaterialsSectionTableAdapter()
        Me.TblItemUnitMeasuresTableAdapter = New ProjectMonitoringFinal.UNITMEASURETableAdapters.tblItemUnitMeasuresTableAdapter()
        Me.SprLoadUnitMsrForSupplierTableAdapter = New ProjectMonitoringFinal.UNITMEASURE_FOR_SUPPLIERTableAdapters.sprLoadUnitMsrForSupplierTableAdapter()
        Me.SprLoadProjectEquipmentSectionTableAdapter = New ProjectMonitoringFinal.PROJECT_EQUIPMENTTableAdapters.sprLoadProjectEquipmentSectionTableAdapter()
        Me.SprLoadItems_EquipmentTableAdapter = New ProjectMonitoringFinal.ITEM_INQUIRY_EQUIPMENTSTableAdapters.sprLoadItems_EquipmentTableAdapter()
        Me.SprLoadProjectLaborSectionTableAdapter = New ProjectMonitoringFinal.PROJECT_LABORTableAdapters.sprLoadProjectLaborSectionTableAdapter()
        Me.SprLoadEmployeePositionsTableAdapter = New ProjectMonitoringFinal.EMPLOYEE_POSITIONSTableAdapters.sprLoadEmployeePositionsTableAdapter()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.TblVendorsTableAdapter = New ProjectMonitoringFinal.SUBCONTRACTORSTableAdapters.tblVendorsTableAdapter()
        Me.SprLoadProjectSubConSectionTableAdapter = New ProjectMonitoringFinal.SUBCON_SECTIONTableAdapters.sprLoadProjectSubConSectionTableAdapter()
        CType(Me.cboProject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadProjectsAllBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PROJECTS_ALL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGanttView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.gridMaterials, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadProjectMaterialsSectionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PROJECT_MATERIALS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewMaterials, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupContainerControl1.SuspendLayout()
        CType(Me.gridlookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadUnitMsrForSupplierBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UNITMEASURE_FOR_SUPPLIER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridviewlookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblItemUnitMeasuresBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UNITMEASURE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repUnitMsr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repQTY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repPriceEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repMaterials, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.gridEquipment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadProjectEquipmentSectionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PROJECT_EQUIPMENT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewEquipment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repEquipments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadItemsEquipmentBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ITEM_INQUIRY_EQUIPMENTS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repQTY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.gridLabor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadProjectLaborSectionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PROJECT_LABOR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewLabor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadEmployeePositionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EMPLOYEE_POSITIONS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repQty2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repPrice2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.gridSubcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadProjectSubConSectionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SUBCON_SECTION, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewSubCon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblVendorsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SUBCONTRACTORS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'cboProject
        Me.cboProject.Location = New System.Drawing.Point(103, 11)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboProject.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CONTRACTNAME", "Contract", 98, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.cboProject.Properties.DataSource = Me.SprLoadProjectsAllBindingSource
        Me.cboProject.Properties.DisplayMember = "CONTRACTNAME"
        Me.cboProject.Properties.DropDownRows = 8
        Me.cboProject.Properties.NullText = ""
        Me.cboProject.Properties.ValueMember = "INDEXER"
        Me.cboProject.Size = New System.Drawing.Size(177, 20)
        Me.cboProject.TabIndex = 4
        'SprLoadProjectsAllBindingSource
        Me.SprLoadProjectsAllBindingSource.DataMember = "sprLoadProjectsAll"
        Me.SprLoadProjectsAllBindingSource.DataSource = Me.PROJECTS_ALL
        'PROJECTS_ALL
        Me.PROJECTS_ALL.DataSetName = "PROJECTS_ALL"
        Me.PROJECTS_ALL.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'LabelControl1
        Me.LabelControl1.Location = New System.Drawing.Point(22, 14)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "Select Project"
        'SprLoadProjectsAllTableAdapter
        Me.SprLoadProjectsAllTableAdapter.ClearBeforeFill = True
        'UltraGanttView1
        Me.UltraGanttView1.DisplayAreas = Infragistics.Win.UltraWinGanttView.DisplayAreas.Grid
        Me.UltraGanttView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Constraint").Visible = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Constraint").VisiblePosition = 7
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("ConstraintDateTime").Visible = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("ConstraintDateTime").VisiblePosition = 8
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Dependencies").Text = "Predecessor"
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Dependencies").Visible = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Dependencies").VisiblePosition = 6
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Deadline").Text = "Deadline"
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Deadline").Visible = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Deadline").VisiblePosition = 9
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Duration").Text = "No Of Days"
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Duration").Visible = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Duration").VisiblePosition = 4
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Duration").Width = 58
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("EndDateTime").Visible = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("EndDateTime").VisiblePosition = 3
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Milestone").Visible = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Milestone").VisiblePosition = 10
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Name").Text = "Job Name"
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Name").VisiblePosition = 1
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Notes").Text = "Notes"
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Notes").Visible = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Notes").VisiblePosition = 11
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("PercentComplete").Text = "% Complete"
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("PercentComplete").Visible = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("PercentComplete").VisiblePosition = 12
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Resources").Text = "Assign To"
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("Resources").VisiblePosition = 5
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("StartDateTime").Visible = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("StartDateTime").VisiblePosition = 2
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("RowNumber").Text = "ID"
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("RowNumber").Visible = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGanttView1.GridSettings.ColumnSettings.GetValue("RowNumber").VisiblePosition = 0
        Me.UltraGanttView1.GridSettings.ReadOnly = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGanttView1.GridSettings.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.UltraGanttView1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGanttView1.Name = "UltraGanttView1"
        Me.UltraGanttView1.Size = New System.Drawing.Size(390, 487)
        Me.UltraGanttView1.TabIndex = 5
        Me.UltraGanttView1.TaskSettings.ReadOnly = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGanttView1.Text = "UltraGanttView1"
        Me.UltraGanttView1.VerticalSplitterMinimumResizeWidth = 10
        'UltraCalendarInfo1
        Me.UltraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = Me
        Me.UltraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
        'SplitContainerControl1
        Me.SplitContainerControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainerControl1.Location = New System.Drawing.Point(22, 39)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.UltraGanttView1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.XtraTabControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(961, 487)
        Me.SplitContainerControl1.SplitterPosition = 390
        Me.SplitContainerControl1.TabIndex = 6
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        'XtraTabControl1
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(566, 487)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4})
        'XtraTabPage1
        Me.XtraTabPage1.Controls.Add(Me.lnkRemoveRawItem)
        Me.XtraTabPage1.Controls.Add(Me.lnkAddRawItem)
        Me.XtraTabPage1.Controls.Add(Me.gridMaterials)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(560, 459)
        Me.XtraTabPage1.Text = "Materials"
        'lnkRemoveRawItem
        Me.lnkRemoveRawItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkRemoveRawItem.AutoSize = True
        Me.lnkRemoveRawItem.Location = New System.Drawing.Point(60, 437)
        Me.lnkRemoveRawItem.Name = "lnkRemoveRawItem"
        Me.lnkRemoveRawItem.Size = New System.Drawing.Size(71, 13)
        Me.lnkRemoveRawItem.TabIndex = 4
        Me.lnkRemoveRawItem.TabStop = True
        Me.lnkRemoveRawItem.Text = "Remove Item"
        'lnkAddRawItem
        Me.lnkAddRawItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkAddRawItem.AutoSize = True
        Me.lnkAddRawItem.Location = New System.Drawing.Point(3, 437)
        Me.lnkAddRawItem.Name = "lnkAddRawItem"
        Me.lnkAddRawItem.Size = New System.Drawing.Size(51, 13)
        Me.lnkAddRawItem.TabIndex = 3
        Me.lnkAddRawItem.TabStop = True
        Me.lnkAddRawItem.Text = "Add Item"
        'gridMaterials
        Me.gridMaterials.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridMaterials.DataSource = Me.SprLoadProjectMaterialsSectionBindingSource
        Me.gridMaterials.Location = New System.Drawing.Point(3, 3)
        Me.gridMaterials.MainView = Me.viewMaterials
        Me.gridMaterials.Name = "gridMaterials"
        Me.gridMaterials.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repMaterials, Me.repPriceEditor, Me.repQTY, Me.repUnitMsr, Me.popup})
        Me.gridMaterials.Size = New System.Drawing.Size(554, 431)
        Me.gridMaterials.TabIndex = 1
        Me.gridMaterials.UseEmbeddedNavigator = True
        Me.gridMaterials.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewMaterials})
        'SprLoadProjectMaterialsSectionBindingSource
        Me.SprLoadProjectMaterialsSectionBindingSource.DataMember = "sprLoadProjectMaterialsSection"
        Me.SprLoadProjectMaterialsSectionBindingSource.DataSource = Me.PROJECT_MATERIALS
        'PROJECT_MATERIALS
        Me.PROJECT_MATERIALS.DataSetName = "PROJECT_MATERIALS"
        Me.PROJECT_MATERIALS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'viewMaterials
        Me.viewMaterials.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand27, Me.GridBand1, Me.GridBand2, Me.GridBand3, Me.GridBand4, Me.GridBand5, Me.GridBand28, Me.GridBand33})
        Me.viewMaterials.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colINDEXER, Me.colMASTER_ID, Me.colTYPE, Me.colITEM_INDEXER, Me.colUNITMEASURE, Me.colQUANTITY, Me.colUNITPRICE, Me.colAMOUNT, Me.colBQUANTITY, Me.colBUNITPRICE, Me.colBAMOUNT, Me.colAQUANTITY, Me.colAUNITPRICE, Me.colAAMOUNT, Me.colSEQNO, Me.colSALES_DESCRIPTION, Me.colDetails, Me.colVARIANCE, Me.colVARIANCEP, Me.colVARIANCEP11, Me.colVARIANCE11})
        Me.viewMaterials.GridControl = Me.gridMaterials
        Me.viewMaterials.Name = "viewMaterials"
        Me.viewMaterials.OptionsView.ColumnAutoWidth = False
        Me.viewMaterials.OptionsView.ShowFooter = True
        Me.viewMaterials.OptionsView.ShowGroupPanel = False
        'GridBand27
        Me.GridBand27.Caption = "..."
        Me.GridBand27.Columns.Add(Me.colDetails)
        Me.GridBand27.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridBand27.Name = "GridBand27"
        Me.GridBand27.Width = 41
        'colDetails
        Me.colDetails.Caption = "   "
        Me.colDetails.ColumnEdit = Me.popup
        Me.colDetails.Name = "colDetails"
        Me.colDetails.Visible = True
        Me.colDetails.Width = 41
        'popup
        Me.popup.AutoHeight = False
        Me.popup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.popup.Name = "popup"
        Me.popup.PopupControl = Me.PopupContainerControl1
        'PopupContainerControl1
        Me.PopupContainerControl1.Controls.Add(Me.gridlookup)
        Me.PopupContainerControl1.Location = New System.Drawing.Point(989, 12)
        Me.PopupContainerControl1.Name = "PopupContainerControl1"
        Me.PopupContainerControl1.Size = New System.Drawing.Size(295, 188)
        Me.PopupContainerControl1.TabIndex = 8
        'gridlookup
        Me.gridlookup.DataSource = Me.SprLoadUnitMsrForSupplierBindingSource
        Me.gridlookup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridlookup.Location = New System.Drawing.Point(0, 0)
        Me.gridlookup.MainView = Me.gridviewlookup
        Me.gridlookup.Name = "gridlookup"
        Me.gridlookup.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit4})
        Me.gridlookup.Size = New System.Drawing.Size(295, 188)
        Me.gridlookup.TabIndex = 2
        Me.gridlookup.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridviewlookup})
        'SprLoadUnitMsrForSupplierBindingSource
        Me.SprLoadUnitMsrForSupplierBindingSource.DataMember = "sprLoadUnitMsrForSupplier"
        Me.SprLoadUnitMsrForSupplierBindingSource.DataSource = Me.UNITMEASURE_FOR_SUPPLIER
        'UNITMEASURE_FOR_SUPPLIER
        Me.UNITMEASURE_FOR_SUPPLIER.DataSetName = "UNITMEASURE_FOR_SUPPLIER"
        Me.UNITMEASURE_FOR_SUPPLIER.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'gridviewlookup
        Me.gridviewlookup.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.colUNITMSR_INDEXER1, Me.colCONVERSION, Me.colUNITCOST})
        Me.gridviewlookup.CustomizationFormBounds = New System.Drawing.Rectangle(422, 122, 208, 189)
        Me.gridviewlookup.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gridviewlookup.GridControl = Me.gridlookup
        Me.gridviewlookup.Name = "gridviewlookup"
        Me.gridviewlookup.OptionsBehavior.Editable = False
        Me.gridviewlookup.OptionsView.ColumnAutoWidth = False
        Me.gridviewlookup.OptionsView.ShowGroupPanel = False
        'GridColumn1
        Me.GridColumn1.Caption = "INDEXER"
        Me.GridColumn1.FieldName = "INDEXER"
        Me.GridColumn1.Name = "GridColumn1"
        'colUNITMSR_INDEXER1
        Me.colUNITMSR_INDEXER1.Caption = "Unit Msr."
        Me.colUNITMSR_INDEXER1.ColumnEdit = Me.RepositoryItemLookUpEdit4
        Me.colUNITMSR_INDEXER1.FieldName = "UNITMSR_INDEXER"
        Me.colUNITMSR_INDEXER1.Name = "colUNITMSR_INDEXER1"
        Me.colUNITMSR_INDEXER1.Visible = True
        Me.colUNITMSR_INDEXER1.VisibleIndex = 0
        Me.colUNITMSR_INDEXER1.Width = 109
        'RepositoryItemLookUpEdit4
        Me.RepositoryItemLookUpEdit4.AutoHeight = False
        Me.RepositoryItemLookUpEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit4.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UNITMEASURE", "Unit Msr.", 58, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit4.DataSource = Me.TblItemUnitMeasuresBindingSource
        Me.RepositoryItemLookUpEdit4.DisplayMember = "UNITMEASURE"
        Me.RepositoryItemLookUpEdit4.DropDownRows = 8
        Me.RepositoryItemLookUpEdit4.Name = "RepositoryItemLookUpEdit4"
        Me.RepositoryItemLookUpEdit4.NullText = ""
        Me.RepositoryItemLookUpEdit4.PopupWidth = 188
        Me.RepositoryItemLookUpEdit4.ValueMember = "INDEXER"
        'TblItemUnitMeasuresBindingSource
        Me.TblItemUnitMeasuresBindingSource.DataMember = "tblItemUnitMeasures"
        Me.TblItemUnitMeasuresBindingSource.DataSource = Me.UNITMEASURE
        'UNITMEASURE
        Me.UNITMEASURE.DataSetName = "UNITMEASURE"
        Me.UNITMEASURE.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'colCONVERSION
        Me.colCONVERSION.Caption = "CONVERSION"
        Me.colCONVERSION.FieldName = "CONVERSION"
        Me.colCONVERSION.Name = "colCONVERSION"
        'colUNITCOST
        Me.colUNITCOST.Caption = "Unit Cost"
        Me.colUNITCOST.DisplayFormat.FormatString = "c2"
        Me.colUNITCOST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colUNITCOST.FieldName = "UNITCOST"
        Me.colUNITCOST.Name = "colUNITCOST"
        Me.colUNITCOST.OptionsColumn.ReadOnly = True
        Me.colUNITCOST.Visible = True
        Me.colUNITCOST.VisibleIndex = 1
        Me.colUNITCOST.Width = 91
        'GridBand1
        Me.GridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand1.Caption = "Description"
        Me.GridBand1.Columns.Add(Me.colINDEXER)
        Me.GridBand1.Columns.Add(Me.colMASTER_ID)
        Me.GridBand1.Columns.Add(Me.colTYPE)
        Me.GridBand1.Columns.Add(Me.colITEM_INDEXER)
        Me.GridBand1.Columns.Add(Me.colSEQNO)
        Me.GridBand1.Columns.Add(Me.colSALES_DESCRIPTION)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 258
        'colINDEXER
        Me.colINDEXER.Caption = "INDEXER"
        Me.colINDEXER.FieldName = "INDEXER"
        Me.colINDEXER.Name = "colINDEXER"
        'colMASTER_ID
        Me.colMASTER_ID.Caption = "MASTER_ID"
        Me.colMASTER_ID.FieldName = "MASTER_ID"
        Me.colMASTER_ID.Name = "colMASTER_ID"
        'colTYPE
        Me.colTYPE.Caption = "TYPE"
        Me.colTYPE.FieldName = "TYPE"
        Me.colTYPE.Name = "colTYPE"
        'colITEM_INDEXER
        Me.colITEM_INDEXER.Caption = " "
        Me.colITEM_INDEXER.FieldName = "SALES_DESCRIPTION"
        Me.colITEM_INDEXER.Name = "colITEM_INDEXER"
        Me.colITEM_INDEXER.OptionsColumn.AllowEdit = False
        Me.colITEM_INDEXER.Visible = True
        Me.colITEM_INDEXER.Width = 258
        'colSEQNO
        Me.colSEQNO.Caption = "SEQNO"
        Me.colSEQNO.FieldName = "SEQNO"
        Me.colSEQNO.Name = "colSEQNO"
        Me.colSEQNO.OptionsColumn.ReadOnly = True
        'colSALES_DESCRIPTION
        Me.colSALES_DESCRIPTION.Caption = "SALES_DESCRIPTION"
        Me.colSALES_DESCRIPTION.FieldName = "SALES_DESCRIPTION"
        Me.colSALES_DESCRIPTION.Name = "colSALES_DESCRIPTION"
        Me.colSALES_DESCRIPTION.Width = 147
        'GridBand2
        Me.GridBand2.Caption = "Unit Msr"
        Me.GridBand2.Columns.Add(Me.colUNITMEASURE)
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.Width = 82
        'colUNITMEASURE
        Me.colUNITMEASURE.Caption = " "
        Me.colUNITMEASURE.ColumnEdit = Me.repUnitMsr
        Me.colUNITMEASURE.FieldName = "UNITMSR_INDEXER"
        Me.colUNITMEASURE.Name = "colUNITMEASURE"
        Me.colUNITMEASURE.OptionsColumn.AllowEdit = False
        Me.colUNITMEASURE.Visible = True
        Me.colUNITMEASURE.Width = 82
        'repUnitMsr
        Me.repUnitMsr.AutoHeight = False
        Me.repUnitMsr.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repUnitMsr.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UNITMEASURE", "Unit Msr", 58, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.repUnitMsr.DataSource = Me.TblItemUnitMeasuresBindingSource
        Me.repUnitMsr.DisplayMember = "UNITMEASURE"
        Me.repUnitMsr.DropDownRows = 8
        Me.repUnitMsr.Name = "repUnitMsr"
        Me.repUnitMsr.NullText = ""
        Me.repUnitMsr.ValueMember = "INDEXER"
        'GridBand3
        Me.GridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand3.Caption = "Contract"
        Me.GridBand3.Columns.Add(Me.colQUANTITY)
        Me.GridBand3.Columns.Add(Me.colUNITPRICE)
        Me.GridBand3.Columns.Add(Me.colAMOUNT)
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.Width = 225
        'colQUANTITY
        Me.colQUANTITY.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.colQUANTITY.AppearanceCell.Options.UseBackColor = True
        Me.colQUANTITY.Caption = "Quantity"
        Me.colQUANTITY.ColumnEdit = Me.repQTY
        Me.colQUANTITY.DisplayFormat.FormatString = "n2"
        Me.colQUANTITY.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colQUANTITY.FieldName = "QUANTITY"
        Me.colQUANTITY.Name = "colQUANTITY"
        Me.colQUANTITY.Visible = True
        'repQTY
        Me.repQTY.AutoHeight = False
        Me.repQTY.DisplayFormat.FormatString = "n3"
        Me.repQTY.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repQTY.EditFormat.FormatString = "n3"
        Me.repQTY.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repQTY.Mask.EditMask = "n3"
        Me.repQTY.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.repQTY.Name = "repQTY"
        'colUNITPRICE
        Me.colUNITPRICE.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.colUNITPRICE.AppearanceCell.Options.UseBackColor = True
        Me.colUNITPRICE.Caption = "Unit Price"
        Me.colUNITPRICE.ColumnEdit = Me.repPriceEditor
        Me.colUNITPRICE.DisplayFormat.FormatString = "c2"
        Me.colUNITPRICE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colUNITPRICE.FieldName = "UNITPRICE"
        Me.colUNITPRICE.Name = "colUNITPRICE"
        Me.colUNITPRICE.Visible = True
        'repPriceEditor
        Me.repPriceEditor.AutoHeight = False
        Me.repPriceEditor.DisplayFormat.FormatString = "c2"
        Me.repPriceEditor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repPriceEditor.EditFormat.FormatString = "c2"
        Me.repPriceEditor.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repPriceEditor.Mask.EditMask = "c2"
        Me.repPriceEditor.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.repPriceEditor.Name = "repPriceEditor"
        'colAMOUNT
        Me.colAMOUNT.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.colAMOUNT.AppearanceCell.Options.UseBackColor = True
        Me.colAMOUNT.Caption = "Amount"
        Me.colAMOUNT.DisplayFormat.FormatString = "c2"
        Me.colAMOUNT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAMOUNT.FieldName = "AMOUNT"
        Me.colAMOUNT.Name = "colAMOUNT"
        Me.colAMOUNT.OptionsColumn.AllowEdit = False
        Me.colAMOUNT.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AMOUNT", "{0:c2}")})
        Me.colAMOUNT.Visible = True
        'GridBand4
        Me.GridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand4.Caption = "Budget"
        Me.GridBand4.Columns.Add(Me.colBQUANTITY)
        Me.GridBand4.Columns.Add(Me.colBUNITPRICE)
        Me.GridBand4.Columns.Add(Me.colBAMOUNT)
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.Width = 225
        'colBQUANTITY
        Me.colBQUANTITY.AppearanceCell.BackColor = System.Drawing.Color.AliceBlue
        Me.colBQUANTITY.AppearanceCell.Options.UseBackColor = True
        Me.colBQUANTITY.Caption = "Quantity"
        Me.colBQUANTITY.ColumnEdit = Me.repQTY
        Me.colBQUANTITY.DisplayFormat.FormatString = "n2"
        Me.colBQUANTITY.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBQUANTITY.FieldName = "BQUANTITY"
        Me.colBQUANTITY.Name = "colBQUANTITY"
        Me.colBQUANTITY.Visible = True
        'colBUNITPRICE
        Me.colBUNITPRICE.AppearanceCell.BackColor = System.Drawing.Color.AliceBlue
        Me.colBUNITPRICE.AppearanceCell.Options.UseBackColor = True
        Me.colBUNITPRICE.Caption = "Unit Price"
        Me.colBUNITPRICE.ColumnEdit = Me.repPriceEditor
        Me.colBUNITPRICE.DisplayFormat.FormatString = "c2"
        Me.colBUNITPRICE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBUNITPRICE.FieldName = "BUNITPRICE"
        Me.colBUNITPRICE.Name = "colBUNITPRICE"
        Me.colBUNITPRICE.Visible = True
        'colBAMOUNT
        Me.colBAMOUNT.AppearanceCell.BackColor = System.Drawing.Color.AliceBlue
        Me.colBAMOUNT.AppearanceCell.Options.UseBackColor = True
        Me.colBAMOUNT.Caption = "Amount"
        Me.colBAMOUNT.DisplayFormat.FormatString = "c2"
        Me.colBAMOUNT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBAMOUNT.FieldName = "BAMOUNT"
        Me.colBAMOUNT.Name = "colBAMOUNT"
        Me.colBAMOUNT.OptionsColumn.AllowEdit = False
        Me.colBAMOUNT.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BAMOUNT", "{0:c2}")})
        Me.colBAMOUNT.Visible = True
        'GridBand5
        Me.GridBand5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand5.Caption = "Actual"
        Me.GridBand5.Columns.Add(Me.colAQUANTITY)
        Me.GridBand5.Columns.Add(Me.colAUNITPRICE)
        Me.GridBand5.Columns.Add(Me.colAAMOUNT)
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.Width = 225
        'colAQUANTITY
        Me.colAQUANTITY.AppearanceCell.BackColor = System.Drawing.Color.LightCyan
        Me.colAQUANTITY.AppearanceCell.Options.UseBackColor = True
        Me.colAQUANTITY.Caption = "Quantity"
        Me.colAQUANTITY.DisplayFormat.FormatString = "n2"
        Me.colAQUANTITY.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAQUANTITY.FieldName = "AQUANTITY"
        Me.colAQUANTITY.Name = "colAQUANTITY"
        Me.colAQUANTITY.OptionsColumn.AllowEdit = False
        Me.colAQUANTITY.Visible = True
        'colAUNITPRICE
        Me.colAUNITPRICE.AppearanceCell.BackColor = System.Drawing.Color.LightCyan
        Me.colAUNITPRICE.AppearanceCell.Options.UseBackColor = True
        Me.colAUNITPRICE.Caption = "Unit Price"
        Me.colAUNITPRICE.DisplayFormat.FormatString = "c2"
        Me.colAUNITPRICE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAUNITPRICE.FieldName = "AUNITPRICE"
        Me.colAUNITPRICE.Name = "colAUNITPRICE"
        Me.colAUNITPRICE.OptionsColumn.AllowEdit = False
        Me.colAUNITPRICE.Visible = True
        'colAAMOUNT
        Me.colAAMOUNT.AppearanceCell.BackColor = System.Drawing.Color.LightCyan
        Me.colAAMOUNT.AppearanceCell.Options.UseBackColor = True
        Me.colAAMOUNT.Caption = "Amount"
        Me.colAAMOUNT.DisplayFormat.FormatString = "c2"
        Me.colAAMOUNT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAAMOUNT.FieldName = "AAMOUNT"
        Me.colAAMOUNT.Name = "colAAMOUNT"
        Me.colAAMOUNT.OptionsColumn.AllowEdit = False
        Me.colAAMOUNT.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AAMOUNT", "{0:c2}")})
        Me.colAAMOUNT.Visible = True
        'GridBand28
        Me.GridBand28.Caption = "Budget/Actual Variance"
        Me.GridBand28.Columns.Add(Me.colVARIANCE)
        Me.GridBand28.Columns.Add(Me.colVARIANCEP)
        Me.GridBand28.Name = "GridBand28"
        Me.GridBand28.Width = 150
        'colVARIANCE
        Me.colVARIANCE.Caption = "Variance"
        Me.colVARIANCE.DisplayFormat.FormatString = "c2"
        Me.colVARIANCE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colVARIANCE.FieldName = "VARIANCE"
        Me.colVARIANCE.Name = "colVARIANCE"
        Me.colVARIANCE.OptionsColumn.AllowEdit = False
        Me.colVARIANCE.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "VARIANCE", "{0:c2}")})
        Me.colVARIANCE.Visible = True
        'colVARIANCEP
        Me.colVARIANCEP.Caption = "%"
        Me.colVARIANCEP.DisplayFormat.FormatString = "p"
        Me.colVARIANCEP.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colVARIANCEP.FieldName = "VARIANCEP"
        Me.colVARIANCEP.Name = "colVARIANCEP"
        Me.colVARIANCEP.OptionsColumn.AllowEdit = False
        Me.colVARIANCEP.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "VARIANCEP", "{0:p}")})
        Me.colVARIANCEP.Visible = True
        'GridBand33
        Me.GridBand33.Caption = "Contract/Actual Variance"
        Me.GridBand33.Columns.Add(Me.colVARIANCE11)
        Me.GridBand33.Columns.Add(Me.colVARIANCEP11)
        Me.GridBand33.Name = "GridBand33"
        Me.GridBand33.Width = 150
        'colVARIANCE11
        Me.colVARIANCE11.Caption = "Variance"
        Me.colVARIANCE11.DisplayFormat.FormatString = "c2"
        Me.colVARIANCE11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colVARIANCE11.FieldName = "VARIANCE1"
        Me.colVARIANCE11.Name = "colVARIANCE11"
        Me.colVARIANCE11.Visible = True
        'colVARIANCEP11
        Me.colVARIANCEP11.Caption = "%"
        Me.colVARIANCEP11.DisplayFormat.FormatString = "p"
        Me.colVARIANCEP11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colVARIANCEP11.FieldName = "VARIANCEP1"
        Me.colVARIANCEP11.Name = "colVARIANCEP11"
        Me.colVARIANCEP11.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average)})
        Me.colVARIANCEP11.Visible = True
        'repMaterials
        Me.repMaterials.AutoHeight = False
        Me.repMaterials.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repMaterials.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SALES_DESCRIPTION", "Description", 88, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UNITMEASURE", "U/M", 18, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.repMaterials.DisplayMember = "SALES_DESCRIPTION"
        Me.repMaterials.DropDownRows = 8
        Me.repMaterials.Name = "repMaterials"
        Me.repMaterials.NullText = ""
        Me.repMaterials.PopupWidth = 288
        Me.repMaterials.ValueMember = "INDEXER"
        'XtraTabPage2
        Me.XtraTabPage2.Controls.Add(Me.gridEquipment)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(560, 459)
        Me.XtraTabPage2.Text = "Equipment"
        'gridEquipment
        Me.gridEquipment.DataSource = Me.SprLoadProjectEquipmentSectionBindingSource
        Me.gridEquipment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridEquipment.Location = New System.Drawing.Point(0, 0)
        Me.gridEquipment.MainView = Me.viewEquipment
        Me.gridEquipment.Name = "gridEquipment"
        Me.gridEquipment.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repEquipments, Me.repPrice, Me.repQTY1})
        Me.gridEquipment.Size = New System.Drawing.Size(560, 459)
        Me.gridEquipment.TabIndex = 1
        Me.gridEquipment.UseEmbeddedNavigator = True
        Me.gridEquipment.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewEquipment})
        'SprLoadProjectEquipmentSectionBindingSource
        Me.SprLoadProjectEquipmentSectionBindingSource.DataMember = "sprLoadProjectEquipmentSection"
        Me.SprLoadProjectEquipmentSectionBindingSource.DataSource = Me.PROJECT_EQUIPMENT
        'PROJECT_EQUIPMENT
        Me.PROJECT_EQUIPMENT.DataSetName = "PROJECT_EQUIPMENT"
        Me.PROJECT_EQUIPMENT.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'viewEquipment
        Me.viewEquipment.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand6, Me.GridBand7, Me.GridBand8, Me.GridBand9, Me.GridBand10, Me.GridBand29, Me.GridBand34})
        Me.viewEquipment.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colINDEXER1, Me.colMASTER_ID1, Me.colTYPE1, Me.colITEM_INDEXER1, Me.colUNITMEASURE1, Me.colQUANTITY1, Me.colUNITPRICE1, Me.colAMOUNT1, Me.colBQUANTITY1, Me.colBUNITPRICE1, Me.colBAMOUNT1, Me.colAQUANTITY1, Me.colAUNITPRICE1, Me.colAAMOUNT1, Me.colSEQNO1, Me.colSALES_DESCRIPTION1, Me.colVARIANCE1, Me.colVARIANCEP1, Me.colVARIANCE12, Me.colVARIANCEP12})
        Me.viewEquipment.GridControl = Me.gridEquipment
        Me.viewEquipment.Name = "viewEquipment"
        Me.viewEquipment.OptionsView.ColumnAutoWidth = False
        Me.viewEquipment.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.viewEquipment.OptionsView.ShowFooter = True
        Me.viewEquipment.OptionsView.ShowGroupPanel = False
        'GridBand6
        Me.GridBand6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand6.Caption = "Description"
        Me.GridBand6.Columns.Add(Me.colINDEXER1)
        Me.GridBand6.Columns.Add(Me.colMASTER_ID1)
        Me.GridBand6.Columns.Add(Me.colTYPE1)
        Me.GridBand6.Columns.Add(Me.colITEM_INDEXER1)
        Me.GridBand6.Columns.Add(Me.colSEQNO1)
        Me.GridBand6.Columns.Add(Me.colSALES_DESCRIPTION1)
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.Width = 212
        'colINDEXER1
        Me.colINDEXER1.Caption = "INDEXER"
        Me.colINDEXER1.FieldName = "INDEXER"
        Me.colINDEXER1.Name = "colINDEXER1"
        'colMASTER_ID1
        Me.colMASTER_ID1.Caption = "MASTER_ID"
        Me.colMASTER_ID1.FieldName = "MASTER_ID"
        Me.colMASTER_ID1.Name = "colMASTER_ID1"
        'colTYPE1
        Me.colTYPE1.Caption = "TYPE"
        Me.colTYPE1.FieldName = "TYPE"
        Me.colTYPE1.Name = "colTYPE1"
        'colITEM_INDEXER1
        Me.colITEM_INDEXER1.Caption = " "
        Me.colITEM_INDEXER1.ColumnEdit = Me.repEquipments
        Me.colITEM_INDEXER1.FieldName = "ITEM_INDEXER"
        Me.colITEM_INDEXER1.Name = "colITEM_INDEXER1"
        Me.colITEM_INDEXER1.Visible = True
        Me.colITEM_INDEXER1.Width = 212
        'repEquipments
        Me.repEquipments.AutoHeight = False
        Me.repEquipments.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repEquipments.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SALES_DESCRIPTION", "Description", 88, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UNITMEASURE", "U/M", 18, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.repEquipments.DataSource = Me.SprLoadItemsEquipmentBindingSource
        Me.repEquipments.DisplayMember = "SALES_DESCRIPTION"
        Me.repEquipments.DropDownRows = 8
        Me.repEquipments.Name = "repEquipments"
        Me.repEquipments.NullText = ""
        Me.repEquipments.PopupWidth = 288
        Me.repEquipments.ValueMember = "INDEXER"
        'SprLoadItemsEquipmentBindingSource
        Me.SprLoadItemsEquipmentBindingSource.DataMember = "sprLoadItems_Equipment"
        Me.SprLoadItemsEquipmentBindingSource.DataSource = Me.ITEM_INQUIRY_EQUIPMENTS
        'ITEM_INQUIRY_EQUIPMENTS
        Me.ITEM_INQUIRY_EQUIPMENTS.DataSetName = "ITEM_INQUIRY_EQUIPMENTS"
        Me.ITEM_INQUIRY_EQUIPMENTS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'colSEQNO1
        Me.colSEQNO1.Caption = "SEQNO"
        Me.colSEQNO1.FieldName = "SEQNO"
        Me.colSEQNO1.Name = "colSEQNO1"
        Me.colSEQNO1.OptionsColumn.ReadOnly = True
        'colSALES_DESCRIPTION1
        Me.colSALES_DESCRIPTION1.Caption = "SALES_DESCRIPTION"
        Me.colSALES_DESCRIPTION1.FieldName = "SALES_DESCRIPTION"
        Me.colSALES_DESCRIPTION1.Name = "colSALES_DESCRIPTION1"
        'GridBand7
        Me.GridBand7.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand7.Caption = "Unit Msr."
        Me.GridBand7.Columns.Add(Me.colUNITMEASURE1)
        Me.GridBand7.Name = "GridBand7"
        Me.GridBand7.Width = 75
        'colUNITMEASURE1
        Me.colUNITMEASURE1.Caption = "  "
        Me.colUNITMEASURE1.FieldName = "UNITMEASURE"
        Me.colUNITMEASURE1.Name = "colUNITMEASURE1"
        Me.colUNITMEASURE1.Visible = True
        'GridBand8
        Me.GridBand8.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand8.Caption = "Contract"
        Me.GridBand8.Columns.Add(Me.colQUANTITY1)
        Me.GridBand8.Columns.Add(Me.colUNITPRICE1)
        Me.GridBand8.Columns.Add(Me.colAMOUNT1)
        Me.GridBand8.Name = "GridBand8"
        Me.GridBand8.Width = 225
        'colQUANTITY1
        Me.colQUANTITY1.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.colQUANTITY1.AppearanceCell.Options.UseBackColor = True
        Me.colQUANTITY1.Caption = "Quantity"
        Me.colQUANTITY1.ColumnEdit = Me.repQTY1
        Me.colQUANTITY1.DisplayFormat.FormatString = "n2"
        Me.colQUANTITY1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colQUANTITY1.FieldName = "QUANTITY"
        Me.colQUANTITY1.Name = "colQUANTITY1"
        Me.colQUANTITY1.Visible = True
        'repQTY1
        Me.repQTY1.AutoHeight = False
        Me.repQTY1.DisplayFormat.FormatString = "n3"
        Me.repQTY1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repQTY1.EditFormat.FormatString = "n3"
        Me.repQTY1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repQTY1.Mask.EditMask = "n3"
        Me.repQTY1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.repQTY1.Name = "repQTY1"
        'colUNITPRICE1
        Me.colUNITPRICE1.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.colUNITPRICE1.AppearanceCell.Options.UseBackColor = True
        Me.colUNITPRICE1.Caption = "Unit Price"
        Me.colUNITPRICE1.ColumnEdit = Me.repPrice
        Me.colUNITPRICE1.DisplayFormat.FormatString = "c2"
        Me.colUNITPRICE1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colUNITPRICE1.FieldName = "UNITPRICE"
        Me.colUNITPRICE1.Name = "colUNITPRICE1"
        Me.colUNITPRICE1.Visible = True
        'repPrice
        Me.repPrice.AutoHeight = False
        Me.repPrice.DisplayFormat.FormatString = "c2"
        Me.repPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repPrice.EditFormat.FormatString = "c2"
        Me.repPrice.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repPrice.Mask.EditMask = "c2"
        Me.repPrice.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.repPrice.Name = "repPrice"
        'colAMOUNT1
        Me.colAMOUNT1.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.colAMOUNT1.AppearanceCell.Options.UseBackColor = True
        Me.colAMOUNT1.Caption = "Amount"
        Me.colAMOUNT1.DisplayFormat.FormatString = "c2"
        Me.colAMOUNT1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAMOUNT1.FieldName = "AMOUNT"
        Me.colAMOUNT1.Name = "colAMOUNT1"
        Me.colAMOUNT1.OptionsColumn.AllowEdit = False
        Me.colAMOUNT1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AMOUNT", "{0:c2}")})
        Me.colAMOUNT1.Visible = True
        'GridBand9
        Me.GridBand9.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand9.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand9.Caption = "Budget"
        Me.GridBand9.Columns.Add(Me.colBQUANTITY1)
        Me.GridBand9.Columns.Add(Me.colBUNITPRICE1)
        Me.GridBand9.Columns.Add(Me.colBAMOUNT1)
        Me.GridBand9.Name = "GridBand9"
        Me.GridBand9.Width = 225
        'colBQUANTITY1
        Me.colBQUANTITY1.AppearanceCell.BackColor = System.Drawing.Color.AliceBlue
        Me.colBQUANTITY1.AppearanceCell.Options.UseBackColor = True
        Me.colBQUANTITY1.Caption = "Quantity"
        Me.colBQUANTITY1.ColumnEdit = Me.repQTY1
        Me.colBQUANTITY1.DisplayFormat.FormatString = "n2"
        Me.colBQUANTITY1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBQUANTITY1.FieldName = "BQUANTITY"
        Me.colBQUANTITY1.Name = "colBQUANTITY1"
        Me.colBQUANTITY1.Visible = True
        'colBUNITPRICE1
        Me.colBUNITPRICE1.AppearanceCell.BackColor = System.Drawing.Color.AliceBlue
        Me.colBUNITPRICE1.AppearanceCell.Options.UseBackColor = True
        Me.colBUNITPRICE1.Caption = "Unit Price"
        Me.colBUNITPRICE1.ColumnEdit = Me.repPrice
        Me.colBUNITPRICE1.FieldName = "BUNITPRICE"
        Me.colBUNITPRICE1.Name = "colBUNITPRICE1"
        Me.colBUNITPRICE1.Visible = True
        'colBAMOUNT1
        Me.colBAMOUNT1.AppearanceCell.BackColor = System.Drawing.Color.AliceBlue
        Me.colBAMOUNT1.AppearanceCell.Options.UseBackColor = True
        Me.colBAMOUNT1.Caption = "Amount"
        Me.colBAMOUNT1.ColumnEdit = Me.repPrice
        Me.colBAMOUNT1.DisplayFormat.FormatString = "c2"
        Me.colBAMOUNT1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBAMOUNT1.FieldName = "BAMOUNT"
        Me.colBAMOUNT1.Name = "colBAMOUNT1"
        Me.colBAMOUNT1.OptionsColumn.AllowEdit = False
        Me.colBAMOUNT1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BAMOUNT", "{0:c2}")})
        Me.colBAMOUNT1.Visible = True
        'GridBand10
        Me.GridBand10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand10.Caption = "Actual"
        Me.GridBand10.Columns.Add(Me.colAQUANTITY1)
        Me.GridBand10.Columns.Add(Me.colAUNITPRICE1)
        Me.GridBand10.Columns.Add(Me.colAAMOUNT1)
        Me.GridBand10.Name = "GridBand10"
        Me.GridBand10.Width = 157
        'colAQUANTITY1
        Me.colAQUANTITY1.AppearanceCell.BackColor = System.Drawing.Color.LightCyan
        Me.colAQUANTITY1.AppearanceCell.Options.UseBackColor = True
        Me.colAQUANTITY1.Caption = "Quantity"
        Me.colAQUANTITY1.DisplayFormat.FormatString = "n2"
        Me.colAQUANTITY1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAQUANTITY1.FieldName = "AQUANTITY"
        Me.colAQUANTITY1.Name = "colAQUANTITY1"
        Me.colAQUANTITY1.OptionsColumn.AllowEdit = False
        Me.colAQUANTITY1.Visible = True
        'colAUNITPRICE1
        Me.colAUNITPRICE1.AppearanceCell.BackColor = System.Drawing.Color.LightCyan
        Me.colAUNITPRICE1.AppearanceCell.Options.UseBackColor = True
        Me.colAUNITPRICE1.Caption = "Unit Price"
        Me.colAUNITPRICE1.DisplayFormat.FormatString = "c2"
        Me.colAUNITPRICE1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAUNITPRICE1.FieldName = "AUNITPRICE"
        Me.colAUNITPRICE1.Name = "colAUNITPRICE1"
        Me.colAUNITPRICE1.OptionsColumn.AllowEdit = False
        'colAAMOUNT1
        Me.colAAMOUNT1.AppearanceCell.BackColor = System.Drawing.Color.LightCyan
        Me.colAAMOUNT1.AppearanceCell.Options.UseBackColor = True
        Me.colAAMOUNT1.Caption = "Amount"
        Me.colAAMOUNT1.ColumnEdit = Me.repPrice
        Me.colAAMOUNT1.FieldName = "ACTUAL_TOTAL"
        Me.colAAMOUNT1.Name = "colAAMOUNT1"
        Me.colAAMOUNT1.OptionsColumn.AllowEdit = False
        Me.colAAMOUNT1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AAMOUNT", "{0:c2}")})
        Me.colAAMOUNT1.Visible = True
        Me.colAAMOUNT1.Width = 82
        'GridBand29
        Me.GridBand29.Caption = "Budget/Actual Variance"
        Me.GridBand29.Columns.Add(Me.colVARIANCE1)
        Me.GridBand29.Columns.Add(Me.colVARIANCEP1)
        Me.GridBand29.Name = "GridBand29"
        Me.GridBand29.Width = 150
        'colVARIANCE1
        Me.colVARIANCE1.Caption = "Variance"
        Me.colVARIANCE1.DisplayFormat.FormatString = "c2"
        Me.colVARIANCE1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colVARIANCE1.FieldName = "VARIANCE"
        Me.colVARIANCE1.Name = "colVARIANCE1"
        Me.colVARIANCE1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "VARIANCE", "{0:c2}")})
        Me.colVARIANCE1.Visible = True
        'colVARIANCEP1
        Me.colVARIANCEP1.Caption = "%"
        Me.colVARIANCEP1.DisplayFormat.FormatString = "p"
        Me.colVARIANCEP1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colVARIANCEP1.FieldName = "VARIANCEP"
        Me.colVARIANCEP1.Name = "colVARIANCEP1"
        Me.colVARIANCEP1.OptionsColumn.AllowEdit = False
        Me.colVARIANCEP1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "VARIANCEP", "{0:p}")})
        Me.colVARIANCEP1.Visible = True
        'GridBand34
        Me.GridBand34.Caption = "Contract/Actual Variance"
        Me.GridBand34.Columns.Add(Me.colVARIANCE12)
        Me.GridBand34.Columns.Add(Me.colVARIANCEP12)
        Me.GridBand34.Name = "GridBand34"
        Me.GridBand34.Width = 150
        'colVARIANCE12
        Me.colVARIANCE12.Caption = "Variance"
        Me.colVARIANCE12.DisplayFormat.FormatString = "c2"
        Me.colVARIANCE12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colVARIANCE12.FieldName = "VARIANCE1"
        Me.colVARIANCE12.Name = "colVARIANCE12"
        Me.colVARIANCE12.Visible = True
        'colVARIANCEP12
        Me.colVARIANCEP12.Caption = "%"
        Me.colVARIANCEP12.DisplayFormat.FormatString = "p"
        Me.colVARIANCEP12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colVARIANCEP12.FieldName = "VARIANCEP1"
        Me.colVARIANCEP12.Name = "colVARIANCEP12"
        Me.colVARIANCEP12.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average)})
        Me.colVARIANCEP12.Visible = True
        'XtraTabPage3
        Me.XtraTabPage3.Controls.Add(Me.gridLabor)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(560, 459)
        Me.XtraTabPage3.Text = "Labor"
        'gridLabor
        Me.gridLabor.DataSource = Me.SprLoadProjectLaborSectionBindingSource
        Me.gridLabor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridLabor.Location = New System.Drawing.Point(0, 0)
        Me.gridLabor.MainView = Me.viewLabor
        Me.gridLabor.Name = "gridLabor"
        Me.gridLabor.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repQty2, Me.repPrice2, Me.repPosition})
        Me.gridLabor.Size = New System.Drawing.Size(560, 459)
        Me.gridLabor.TabIndex = 6
        Me.gridLabor.UseEmbeddedNavigator = True
        Me.gridLabor.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewLabor})
        'SprLoadProjectLaborSectionBindingSource
        Me.SprLoadProjectLaborSectionBindingSource.DataMember = "sprLoadProjectLaborSection"
        Me.SprLoadProjectLaborSectionBindingSource.DataSource = Me.PROJECT_LABOR
        'PROJECT_LABOR
        Me.PROJECT_LABOR.DataSetName = "PROJECT_LABOR"
        Me.PROJECT_LABOR.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'viewLabor
        Me.viewLabor.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand11, Me.GridBand12, Me.GridBand13, Me.GridBand14, Me.GridBand15, Me.GridBand30, Me.GridBand35})
        Me.viewLabor.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colINDEXER2, Me.colMASTER_ID2, Me.colDESCRIPTION, Me.colUNITMEASURE2, Me.colQUANTITY2, Me.colUNITPRICE2, Me.colAMOUNT2, Me.colBQUANTITY2, Me.colBUNITPRICE2, Me.colBAMOUNT2, Me.colAQUANTITY2, Me.colAUNITPRICE2, Me.colAAMOUNT2, Me.colSEQNO2, Me.colVARIANCE2, Me.colVARIANCEP2, Me.colVARIANCE13, Me.colVARIANCEP13})
        Me.viewLabor.GridControl = Me.gridLabor
        Me.viewLabor.Name = "viewLabor"
        Me.viewLabor.OptionsView.ColumnAutoWidth = False
        Me.viewLabor.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.viewLabor.OptionsView.ShowFooter = True
        Me.viewLabor.OptionsView.ShowGroupPanel = False
        Me.viewLabor.PaintStyleName = "Skin"
        'GridBand11
        Me.GridBand11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand11.Caption = "Description"
        Me.GridBand11.Columns.Add(Me.colINDEXER2)
        Me.GridBand11.Columns.Add(Me.colMASTER_ID2)
        Me.GridBand11.Columns.Add(Me.colDESCRIPTION)
        Me.GridBand11.Columns.Add(Me.colSEQNO2)
        Me.GridBand11.Name = "GridBand11"
        Me.GridBand11.Width = 192
        'colINDEXER2
        Me.colINDEXER2.Caption = "INDEXER"
        Me.colINDEXER2.FieldName = "INDEXER"
        Me.colINDEXER2.Name = "colINDEXER2"
        'colMASTER_ID2
        Me.colMASTER_ID2.Caption = "MASTER_ID"
        Me.colMASTER_ID2.FieldName = "MASTER_ID"
        Me.colMASTER_ID2.Name = "colMASTER_ID2"
        'colDESCRIPTION
        Me.colDESCRIPTION.Caption = " "
        Me.colDESCRIPTION.ColumnEdit = Me.repPosition
        Me.colDESCRIPTION.FieldName = "DESCRIPTION"
        Me.colDESCRIPTION.Name = "colDESCRIPTION"
        Me.colDESCRIPTION.Visible = True
        Me.colDESCRIPTION.Width = 192
        'repPosition
        Me.repPosition.AutoHeight = False
        Me.repPosition.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repPosition.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CurrentPosition_Empl", "Position", 88, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.repPosition.DataSource = Me.SprLoadEmployeePositionsBindingSource
        Me.repPosition.DisplayMember = "CurrentPosition_Empl"
        Me.repPosition.DropDownRows = 8
        Me.repPosition.Name = "repPosition"
        Me.repPosition.NullText = ""
        Me.repPosition.PopupWidth = 188
        Me.repPosition.ValueMember = "CurrentPosition_Empl"
        'SprLoadEmployeePositionsBindingSource
        Me.SprLoadEmployeePositionsBindingSource.DataMember = "sprLoadEmployeePositions"
        Me.SprLoadEmployeePositionsBindingSource.DataSource = Me.EMPLOYEE_POSITIONS
        'EMPLOYEE_POSITIONS
        Me.EMPLOYEE_POSITIONS.DataSetName = "EMPLOYEE_POSITIONS"
        Me.EMPLOYEE_POSITIONS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'colSEQNO2
        Me.colSEQNO2.Caption = "SEQNO"
        Me.colSEQNO2.FieldName = "SEQNO"
        Me.colSEQNO2.Name = "colSEQNO2"
        Me.colSEQNO2.OptionsColumn.ReadOnly = True
        'GridBand12
        Me.GridBand12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand12.Caption = "Unit Msr"
        Me.GridBand12.Columns.Add(Me.colUNITMEASURE2)
        Me.GridBand12.Name = "GridBand12"
        Me.GridBand12.Width = 75
        'colUNITMEASURE2
        Me.colUNITMEASURE2.Caption = " "
        Me.colUNITMEASURE2.FieldName = "UNITMEASURE"
        Me.colUNITMEASURE2.Name = "colUNITMEASURE2"
        Me.colUNITMEASURE2.Visible = True
        'GridBand13
        Me.GridBand13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand13.Caption = "Contract"
        Me.GridBand13.Columns.Add(Me.colQUANTITY2)
        Me.GridBand13.Columns.Add(Me.colUNITPRICE2)
        Me.GridBand13.Columns.Add(Me.colAMOUNT2)
        Me.GridBand13.Name = "GridBand13"
        Me.GridBand13.Width = 225
        'colQUANTITY2
        Me.colQUANTITY2.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.colQUANTITY2.AppearanceCell.Options.UseBackColor = True
        Me.colQUANTITY2.Caption = "Quantity"
        Me.colQUANTITY2.ColumnEdit = Me.repQty2
        Me.colQUANTITY2.FieldName = "QUANTITY"
        Me.colQUANTITY2.Name = "colQUANTITY2"
        Me.colQUANTITY2.Visible = True
        'repQty2
        Me.repQty2.AutoHeight = False
        Me.repQty2.DisplayFormat.FormatString = "n3"
        Me.repQty2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repQty2.EditFormat.FormatString = "n3"
        Me.repQty2.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repQty2.Mask.EditMask = "n3"
        Me.repQty2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.repQty2.Name = "repQty2"
        'colUNITPRICE2
        Me.colUNITPRICE2.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.colUNITPRICE2.AppearanceCell.Options.UseBackColor = True
        Me.colUNITPRICE2.Caption = "Unit Price"
        Me.colUNITPRICE2.ColumnEdit = Me.repPrice2
        Me.colUNITPRICE2.DisplayFormat.FormatString = "c2"
        Me.colUNITPRICE2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colUNITPRICE2.FieldName = "UNITPRICE"
        Me.colUNITPRICE2.Name = "colUNITPRICE2"
        Me.colUNITPRICE2.Visible = True
        'repPrice2
        Me.repPrice2.AutoHeight = False
        Me.repPrice2.DisplayFormat.FormatString = "c2"
        Me.repPrice2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repPrice2.EditFormat.FormatString = "c2"
        Me.repPrice2.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repPrice2.Mask.EditMask = "c2"
        Me.repPrice2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.repPrice2.Name = "repPrice2"
        'colAMOUNT2
        Me.colAMOUNT2.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.colAMOUNT2.AppearanceCell.Options.UseBackColor = True
        Me.colAMOUNT2.Caption = "Amount"
        Me.colAMOUNT2.DisplayFormat.FormatString = "c2"
        Me.colAMOUNT2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAMOUNT2.FieldName = "AMOUNT"
        Me.colAMOUNT2.Name = "colAMOUNT2"
        Me.colAMOUNT2.OptionsColumn.AllowEdit = False
        Me.colAMOUNT2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AMOUNT", "{0:c2}")})
        Me.colAMOUNT2.Visible = True
        'GridBand14
        Me.GridBand14.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand14.Caption = "Budget"
        Me.GridBand14.Columns.Add(Me.colBQUANTITY2)
        Me.GridBand14.Columns.Add(Me.colBUNITPRICE2)
        Me.GridBand14.Columns.Add(Me.colBAMOUNT2)
        Me.GridBand14.Name = "GridBand14"
        Me.GridBand14.Width = 225
        'colBQUANTITY2
        Me.colBQUANTITY2.AppearanceCell.BackColor = System.Drawing.Color.AliceBlue
        Me.colBQUANTITY2.AppearanceCell.Options.UseBackColor = True
        Me.colBQUANTITY2.Caption = "Quantity"
        Me.colBQUANTITY2.ColumnEdit = Me.repQty2
        Me.colBQUANTITY2.DisplayFormat.FormatString = "n2"
        Me.colBQUANTITY2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBQUANTITY2.FieldName = "BQUANTITY"
        Me.colBQUANTITY2.Name = "colBQUANTITY2"
        Me.colBQUANTITY2.Visible = True
        'colBUNITPRICE2
        Me.colBUNITPRICE2.AppearanceCell.BackColor = System.Drawing.Color.AliceBlue
        Me.colBUNITPRICE2.AppearanceCell.Options.UseBackColor = True
        Me.colBUNITPRICE2.Caption = "Unit Price"
        Me.colBUNITPRICE2.ColumnEdit = Me.repPrice2
        Me.colBUNITPRICE2.DisplayFormat.FormatString = "c2"
        Me.colBUNITPRICE2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBUNITPRICE2.FieldName = "BUNITPRICE"
        Me.colBUNITPRICE2.Name = "colBUNITPRICE2"
        Me.colBUNITPRICE2.Visible = True
        'colBAMOUNT2
        Me.colBAMOUNT2.AppearanceCell.BackColor = System.Drawing.Color.AliceBlue
        Me.colBAMOUNT2.AppearanceCell.Options.UseBackColor = True
        Me.colBAMOUNT2.Caption = "Amount"
        Me.colBAMOUNT2.DisplayFormat.FormatString = "c2"
        Me.colBAMOUNT2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBAMOUNT2.FieldName = "BAMOUNT"
        Me.colBAMOUNT2.Name = "colBAMOUNT2"
        Me.colBAMOUNT2.OptionsColumn.AllowEdit = False
        Me.colBAMOUNT2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BAMOUNT", "{0:c2}")})
        Me.colBAMOUNT2.Visible = True
        'GridBand15
        Me.GridBand15.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand15.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand15.Caption = "Actual"
        Me.GridBand15.Columns.Add(Me.colAQUANTITY2)
        Me.GridBand15.Columns.Add(Me.colAUNITPRICE2)
        Me.GridBand15.Columns.Add(Me.colAAMOUNT2)
        Me.GridBand15.Name = "GridBand15"
        Me.GridBand15.Width = 150
        'colAQUANTITY2
        Me.colAQUANTITY2.AppearanceCell.BackColor = System.Drawing.Color.LightCyan
        Me.colAQUANTITY2.AppearanceCell.Options.UseBackColor = True
        Me.colAQUANTITY2.Caption = "Quantity"
        Me.colAQUANTITY2.DisplayFormat.FormatString = "n2"
        Me.colAQUANTITY2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAQUANTITY2.FieldName = "AQUANTITY"
        Me.colAQUANTITY2.Name = "colAQUANTITY2"
        Me.colAQUANTITY2.OptionsColumn.AllowEdit = False
        Me.colAQUANTITY2.Visible = True
        'colAUNITPRICE2
        Me.colAUNITPRICE2.AppearanceCell.BackColor = System.Drawing.Color.LightCyan
        Me.colAUNITPRICE2.AppearanceCell.Options.UseBackColor = True
        Me.colAUNITPRICE2.Caption = "Price"
        Me.colAUNITPRICE2.DisplayFormat.FormatString = "c2"
        Me.colAUNITPRICE2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAUNITPRICE2.FieldName = "AUNITPRICE"
        Me.colAUNITPRICE2.Name = "colAUNITPRICE2"
        Me.colAUNITPRICE2.OptionsColumn.AllowEdit = False
        'colAAMOUNT2
        Me.colAAMOUNT2.AppearanceCell.BackColor = System.Drawing.Color.LightCyan
        Me.colAAMOUNT2.AppearanceCell.Options.UseBackColor = True
        Me.colAAMOUNT2.Caption = "Amount"
        Me.colAAMOUNT2.DisplayFormat.FormatString = "c2"
        Me.colAAMOUNT2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAAMOUNT2.FieldName = "AAMOUNT"
        Me.colAAMOUNT2.Name = "colAAMOUNT2"
        Me.colAAMOUNT2.OptionsColumn.AllowEdit = False
        Me.colAAMOUNT2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AAMOUNT", "{0:c2}")})
        Me.colAAMOUNT2.Visible = True
        'GridBand30
        Me.GridBand30.Caption = "Actual/Budget Variance"
        Me.GridBand30.Columns.Add(Me.colVARIANCE2)
        Me.GridBand30.Columns.Add(Me.colVARIANCEP2)
        Me.GridBand30.Name = "GridBand30"
        Me.GridBand30.Width = 150
        'colVARIANCE2
        Me.colVARIANCE2.Caption = "Variance"
        Me.colVARIANCE2.DisplayFormat.FormatString = "c2"
        Me.colVARIANCE2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colVARIANCE2.FieldName = "VARIANCE"
        Me.colVARIANCE2.Name = "colVARIANCE2"
        Me.colVARIANCE2.OptionsColumn.AllowEdit = False
        Me.colVARIANCE2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "VARIANCE", "{0:c2}")})
        Me.colVARIANCE2.Visible = True
        'colVARIANCEP2
        Me.colVARIANCEP2.Caption = "%"
        Me.colVARIANCEP2.DisplayFormat.FormatString = "p"
        Me.colVARIANCEP2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colVARIANCEP2.FieldName = "VARIANCEP"
        Me.colVARIANCEP2.Name = "colVARIANCEP2"
        Me.colVARIANCEP2.OptionsColumn.AllowEdit = False
        Me.colVARIANCEP2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "VARIANCEP", "{0:p}")})
        Me.colVARIANCEP2.Visible = True
        'GridBand35
        Me.GridBand35.Caption = "Actual/Contract Variance"
        Me.GridBand35.Columns.Add(Me.colVARIANCE13)
        Me.GridBand35.Columns.Add(Me.colVARIANCEP13)
        Me.GridBand35.Name = "GridBand35"
        Me.GridBand35.Width = 150
        'colVARIANCE13
        Me.colVARIANCE13.Caption = "Variance"
        Me.colVARIANCE13.DisplayFormat.FormatString = "c2"
        Me.colVARIANCE13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colVARIANCE13.FieldName = "VARIANCE1"
        Me.colVARIANCE13.Name = "colVARIANCE13"
        Me.colVARIANCE13.Visible = True
        'colVARIANCEP13
        Me.colVARIANCEP13.Caption = "%"
        Me.colVARIANCEP13.DisplayFormat.FormatString = "p"
        Me.colVARIANCEP13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colVARIANCEP13.FieldName = "VARIANCEP1"
        Me.colVARIANCEP13.Name = "colVARIANCEP13"
        Me.colVARIANCEP13.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average)})
        Me.colVARIANCEP13.Visible = True
        'XtraTabPage4
        Me.XtraTabPage4.Controls.Add(Me.gridSubcon)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(560, 459)
        Me.XtraTabPage4.Text = "Sub Con"
        'gridSubcon
        Me.gridSubcon.DataSource = Me.SprLoadProjectSubConSectionBindingSource
        Me.gridSubcon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridSubcon.Location = New System.Drawing.Point(0, 0)
        Me.gridSubcon.MainView = Me.viewSubCon
        Me.gridSubcon.Name = "gridSubcon"
        Me.gridSubcon.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemTextEdit2, Me.RepositoryItemLookUpEdit1})
        Me.gridSubcon.Size = New System.Drawing.Size(560, 459)
        Me.gridSubcon.TabIndex = 7
        Me.gridSubcon.UseEmbeddedNavigator = True
        Me.gridSubcon.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewSubCon})
        'SprLoadProjectSubConSectionBindingSource
        Me.SprLoadProjectSubConSectionBindingSource.DataMember = "sprLoadProjectSubConSection"
        Me.SprLoadProjectSubConSectionBindingSource.DataSource = Me.SUBCON_SECTION
        'SUBCON_SECTION
        Me.SUBCON_SECTION.DataSetName = "SUBCON_SECTION"
        Me.SUBCON_SECTION.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'viewSubCon
        Me.viewSubCon.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand16, Me.GridBand17, Me.GridBand18, Me.GridBand19, Me.GridBand20, Me.GridBand21, Me.GridBand22})
        Me.viewSubCon.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.BandedGridColumn1, Me.BandedGridColumn2, Me.BandedGridColumn3, Me.BandedGridColumn5, Me.BandedGridColumn8, Me.BandedGridColumn11, Me.BandedGridColumn14, Me.BandedGridColumn4, Me.BandedGridColumn15, Me.BandedGridColumn16, Me.BandedGridColumn17, Me.BandedGridColumn18})
        Me.viewSubCon.GridControl = Me.gridSubcon
        Me.viewSubCon.Name = "viewSubCon"
        Me.viewSubCon.OptionsView.ColumnAutoWidth = False
        Me.viewSubCon.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.viewSubCon.OptionsView.ShowFooter = True
        Me.viewSubCon.OptionsView.ShowGroupPanel = False
        Me.viewSubCon.PaintStyleName = "Skin"
        'GridBand16
        Me.GridBand16.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand16.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand16.Caption = "Supplier"
        Me.GridBand16.Columns.Add(Me.BandedGridColumn1)
        Me.GridBand16.Columns.Add(Me.BandedGridColumn2)
        Me.GridBand16.Columns.Add(Me.BandedGridColumn3)
        Me.GridBand16.Columns.Add(Me.BandedGridColumn4)
        Me.GridBand16.Name = "GridBand16"
        Me.GridBand16.Width = 192
        'BandedGridColumn1
        Me.BandedGridColumn1.Caption = "INDEXER"
        Me.BandedGridColumn1.FieldName = "INDEXER"
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        'BandedGridColumn2
        Me.BandedGridColumn2.Caption = "MASTER_ID"
        Me.BandedGridColumn2.FieldName = "MASTER_ID"
        Me.BandedGridColumn2.Name = "BandedGridColumn2"
        'BandedGridColumn3
        Me.BandedGridColumn3.Caption = " "
        Me.BandedGridColumn3.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.BandedGridColumn3.FieldName = "SUBCON_INDEXER"
        Me.BandedGridColumn3.Name = "BandedGridColumn3"
        Me.BandedGridColumn3.Visible = True
        Me.BandedGridColumn3.Width = 192
        'RepositoryItemLookUpEdit1
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("VENDORNAME", "Vendor", 88, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("COMPANYNAME", "Company", 88, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit1.DataSource = Me.TblVendorsBindingSource
        Me.RepositoryItemLookUpEdit1.DisplayMember = "VENDORNAME"
        Me.RepositoryItemLookUpEdit1.DropDownRows = 8
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupWidth = 188
        Me.RepositoryItemLookUpEdit1.ValueMember = "INDEXER"
        'TblVendorsBindingSource
        Me.TblVendorsBindingSource.DataMember = "tblVendors"
        Me.TblVendorsBindingSource.DataSource = Me.SUBCONTRACTORS
        'SUBCONTRACTORS
        Me.SUBCONTRACTORS.DataSetName = "SUBCONTRACTORS"
        Me.SUBCONTRACTORS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'BandedGridColumn4
        Me.BandedGridColumn4.Caption = "SEQNO"
        Me.BandedGridColumn4.FieldName = "SEQNO"
        Me.BandedGridColumn4.Name = "BandedGridColumn4"
        Me.BandedGridColumn4.OptionsColumn.ReadOnly = True
        'GridBand17
        Me.GridBand17.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand17.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand17.Caption = "Unit Msr"
        Me.GridBand17.Columns.Add(Me.BandedGridColumn5)
        Me.GridBand17.Name = "GridBand17"
        Me.GridBand17.Width = 75
        'BandedGridColumn5
        Me.BandedGridColumn5.Caption = " "
        Me.BandedGridColumn5.FieldName = "UNITMEASURE"
        Me.BandedGridColumn5.Name = "BandedGridColumn5"
        Me.BandedGridColumn5.Visible = True
        'GridBand18
        Me.GridBand18.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand18.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand18.Caption = "Contract"
        Me.GridBand18.Columns.Add(Me.BandedGridColumn8)
        Me.GridBand18.Name = "GridBand18"
        Me.GridBand18.Width = 117
        'BandedGridColumn8
        Me.BandedGridColumn8.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.BandedGridColumn8.AppearanceCell.Options.UseBackColor = True
        Me.BandedGridColumn8.AppearanceHeader.Options.UseTextOptions = True
        Me.BandedGridColumn8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn8.Caption = "Amount"
        Me.BandedGridColumn8.DisplayFormat.FormatString = "c2"
        Me.BandedGridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn8.FieldName = "AMOUNT"
        Me.BandedGridColumn8.Name = "BandedGridColumn8"
        Me.BandedGridColumn8.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AMOUNT", "{0:c2}")})
        Me.BandedGridColumn8.Visible = True
        Me.BandedGridColumn8.Width = 117
        'GridBand19
        Me.GridBand19.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand19.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand19.Caption = "Budget"
        Me.GridBand19.Columns.Add(Me.BandedGridColumn11)
        Me.GridBand19.Name = "GridBand19"
        Me.GridBand19.Width = 117
        'BandedGridColumn11
        Me.BandedGridColumn11.AppearanceCell.BackColor = System.Drawing.Color.AliceBlue
        Me.BandedGridColumn11.AppearanceCell.Options.UseBackColor = True
        Me.BandedGridColumn11.AppearanceHeader.Options.UseTextOptions = True
        Me.BandedGridColumn11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn11.Caption = "Amount"
        Me.BandedGridColumn11.DisplayFormat.FormatString = "c2"
        Me.BandedGridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn11.FieldName = "BAMOUNT"
        Me.BandedGridColumn11.Name = "BandedGridColumn11"
        Me.BandedGridColumn11.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BAMOUNT", "{0:c2}")})
        Me.BandedGridColumn11.Visible = True
        Me.BandedGridColumn11.Width = 117
        'GridBand20
        Me.GridBand20.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand20.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand20.Caption = "Actual"
        Me.GridBand20.Columns.Add(Me.BandedGridColumn14)
        Me.GridBand20.Name = "GridBand20"
        Me.GridBand20.Width = 111
        'BandedGridColumn14
        Me.BandedGridColumn14.AppearanceCell.BackColor = System.Drawing.Color.LightCyan
        Me.BandedGridColumn14.AppearanceCell.Options.UseBackColor = True
        Me.BandedGridColumn14.AppearanceHeader.Options.UseTextOptions = True
        Me.BandedGridColumn14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn14.Caption = "Amount"
        Me.BandedGridColumn14.DisplayFormat.FormatString = "c2"
        Me.BandedGridColumn14.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn14.FieldName = "AAMOUNT"
        Me.BandedGridColumn14.Name = "BandedGridColumn14"
        Me.BandedGridColumn14.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn14.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AAMOUNT", "{0:c2}")})
        Me.BandedGridColumn14.Visible = True
        Me.BandedGridColumn14.Width = 111
        'GridBand21
        Me.GridBand21.Caption = "Actual/Budget Variance"
        Me.GridBand21.Columns.Add(Me.BandedGridColumn15)
        Me.GridBand21.Columns.Add(Me.BandedGridColumn16)
        Me.GridBand21.Name = "GridBand21"
        Me.GridBand21.Width = 150
        'BandedGridColumn15
        Me.BandedGridColumn15.Caption = "Variance"
        Me.BandedGridColumn15.DisplayFormat.FormatString = "c2"
        Me.BandedGridColumn15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn15.FieldName = "VARIANCE"
        Me.BandedGridColumn15.Name = "BandedGridColumn15"
        Me.BandedGridColumn15.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn15.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "VARIANCE", "{0:c2}")})
        Me.BandedGridColumn15.Visible = True
        'BandedGridColumn16
        Me.BandedGridColumn16.Caption = "%"
        Me.BandedGridColumn16.DisplayFormat.FormatString = "p"
        Me.BandedGridColumn16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn16.FieldName = "VARIANCEP"
        Me.BandedGridColumn16.Name = "BandedGridColumn16"
        Me.BandedGridColumn16.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn16.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "VARIANCEP", "{0:p}")})
        Me.BandedGridColumn16.Visible = True
        'GridBand22
        Me.GridBand22.Caption = "Actual/Contract Variance"
        Me.GridBand22.Columns.Add(Me.BandedGridColumn17)
        Me.GridBand22.Columns.Add(Me.BandedGridColumn18)
        Me.GridBand22.Name = "GridBand22"
        Me.GridBand22.Width = 150
        'BandedGridColumn17
        Me.BandedGridColumn17.Caption = "Variance"
        Me.BandedGridColumn17.DisplayFormat.FormatString = "c2"
        Me.BandedGridColumn17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn17.FieldName = "VARIANCE1"
        Me.BandedGridColumn17.Name = "BandedGridColumn17"
        Me.BandedGridColumn17.Visible = True
        'BandedGridColumn18
        Me.BandedGridColumn18.Caption = "%"
        Me.BandedGridColumn18.DisplayFormat.FormatString = "p"
        Me.BandedGridColumn18.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn18.FieldName = "VARIANCEP1"
        Me.BandedGridColumn18.Name = "BandedGridColumn18"
        Me.BandedGridColumn18.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average)})
        Me.BandedGridColumn18.Visible = True
        'RepositoryItemTextEdit1
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatString = "n3"
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.EditFormat.FormatString = "n3"
        Me.RepositoryItemTextEdit1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.Mask.EditMask = "n3"
        Me.RepositoryItemTextEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        'RepositoryItemTextEdit2
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.DisplayFormat.FormatString = "c2"
        Me.RepositoryItemTextEdit2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit2.EditFormat.FormatString = "c2"
        Me.RepositoryItemTextEdit2.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit2.Mask.EditMask = "c2"
        Me.RepositoryItemTextEdit2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        'cmdClose
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Location = New System.Drawing.Point(880, 532)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(103, 37)
        Me.cmdClose.TabIndex = 7
        Me.cmdClose.Text = "&Close"
        'SprLoadProjectMaterialsSectionTableAdapter
        Me.SprLoadProjectMaterialsSectionTableAdapter.ClearBeforeFill = True
        'TblItemUnitMeasuresTableAdapter
        Me.TblItemUnitMeasuresTableAdapter.ClearBeforeFill = True
        'SprLoadUnitMsrForSupplierTableAdapter
        Me.SprLoadUnitMsrForSupplierTableAdapter.ClearBeforeFill = True
        'SprLoadProjectEquipmentSectionTableAdapter
        Me.SprLoadProjectEquipmentSectionTableAdapter.ClearBeforeFill = True
        'SprLoadItems_EquipmentTableAdapter
        Me.SprLoadItems_EquipmentTableAdapter.ClearBeforeFill = True
        'SprLoadProjectLaborSectionTableAdapter
        Me.SprLoadProjectLaborSectionTableAdapter.ClearBeforeFill = True
        'SprLoadEmployeePositionsTableAdapter
        Me.SprLoadEmployeePositionsTableAdapter.ClearBeforeFill = True
        'cmdSave
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Location = New System.Drawing.Point(773, 532)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(103, 37)
        Me.cmdSave.TabIndex = 9
        Me.cmdSave.Text = "&Save"
        'cmdDelete
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Location = New System.Drawing.Point(667, 532)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(103, 37)
        Me.cmdDelete.TabIndex = 10
        Me.cmdDelete.Text = "&Delete"
        'cmdLoad
        Me.cmdLoad.Location = New System.Drawing.Point(281, 10)
        Me.cmdLoad.Name = "cmdLoad"
        Me.cmdLoad.Size = New System.Drawing.Size(75, 23)
        Me.cmdLoad.TabIndex = 11
        Me.cmdLoad.Text = "Load"
        'TblVendorsTableAdapter
        Me.TblVendorsTableAdapter.ClearBeforeFill = True
        'SprLoadProjectSubConSectionTableAdapter
        Me.SprLoadProjectSubConSectionTableAdapter.ClearBeforeFill = True
        'frmJobDetails
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(995, 575)
        Me.Controls.Add(Me.cmdLoad)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.PopupContainerControl1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.cboProject)
        Me.Controls.Add(Me.LabelControl1)
        Me.Name = "frmJobDetails"
        Me.Text = "BOQ"
        CType(Me.cboProject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadProjectsAllBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PROJECTS_ALL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGanttView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.gridMaterials, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadProjectMaterialsSectionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PROJECT_MATERIALS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewMaterials, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupContainerControl1.ResumeLayout(False)
        CType(Me.gridlookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadUnitMsrForSupplierBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UNITMEASURE_FOR_SUPPLIER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridviewlookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblItemUnitMeasuresBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UNITMEASURE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repUnitMsr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repQTY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repPriceEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repMaterials, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.gridEquipment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadProjectEquipmentSectionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PROJECT_EQUIPMENT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewEquipment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repEquipments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadItemsEquipmentBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ITEM_INQUIRY_EQUIPMENTS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repQTY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.gridLabor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadProjectLaborSectionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PROJECT_LABOR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewLabor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadEmployeePositionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EMPLOYEE_POSITIONS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repQty2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repPrice2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.gridSubcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadProjectSubConSectionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SUBCON_SECTION, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewSubCon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblVendorsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SUBCONTRACTORS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
