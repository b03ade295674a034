<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRequest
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
        Me.cmdLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.txtRequestTo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtProject = New DevExpress.XtraEditors.LookUpEdit()
        Me.SprLoadProjectsAllBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PROJECTS_ALL = New ProjectMonitoringFinal.PROJECTS_ALL()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtTransNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SprLoadProjectsAllTableAdapter = New ProjectMonitoringFinal.PROJECTS_ALLTableAdapters.sprLoadProjectsAllTableAdapter()
        Me.gridMaterial = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colFunc = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.popup = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.popupUnitMsr = New DevExpress.XtraEditors.PopupContainerControl()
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
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colINDEXER = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCHARGE_INDEXER = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.repCharges = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colITEMNAME_NUMBER1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSALES_DESCRIPTION = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colUNITMEASURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colBUDGET = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colACTUAL = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colBUNITPRICE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.repCurrency = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colESTIMATEDCOST = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colESTIMATEDAMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPURPOSE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colDATENEEDED = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colREQUEST = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colTOTALRECEIVED = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTOTALTRANSFER = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colONHAND = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTOTALORDERED = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand13 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colAPPROVEDQUANTITY = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colREMARKS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TblItemUnitMeasuresTableAdapter = New ProjectMonitoringFinal.UNITMEASURETableAdapters.tblItemUnitMeasuresTableAdapter()
        Me.lnkRemoveItem = New System.Windows.Forms.LinkLabel()
        Me.lnkAddItem = New System.Windows.Forms.LinkLabel()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNew = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.txtRecommendedBy = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRequestedBy = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.SprLoadUnitMsrForSupplierTableAdapter = New ProjectMonitoringFinal.UNITMEASURE_FOR_SUPPLIERTableAdapters.sprLoadUnitMsrForSupplierTableAdapter()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cboTasks = New DevExpress.XtraEditors.LookUpEdit()
        Me.SprLoadTaskNamesMiniBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TASKNAMES_MINI = New ProjectMonitoringFinal.TASKNAMES_MINI()
        Me.SprLoadTaskNamesMiniTableAdapter = New ProjectMonitoringFinal.TASKNAMES_MINITableAdapters.sprLoadTaskNamesMiniTableAdapter()
        CType(Me.txtRequestTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadProjectsAllBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PROJECTS_ALL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTransNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridMaterial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupUnitMsr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupUnitMsr.SuspendLayout()
        CType(Me.gridlookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadUnitMsrForSupplierBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UNITMEASURE_FOR_SUPPLIER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridviewlookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblItemUnitMeasuresBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UNITMEASURE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repCharges, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecommendedBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRequestedBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTasks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadTaskNamesMiniBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TASKNAMES_MINI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdLoad
        '
        Me.cmdLoad.Location = New System.Drawing.Point(219, 87)
        Me.cmdLoad.Name = "cmdLoad"
        Me.cmdLoad.Size = New System.Drawing.Size(28, 21)
        Me.cmdLoad.TabIndex = 29
        Me.cmdLoad.Text = "..."
        '
        'txtRequestTo
        '
        Me.txtRequestTo.Location = New System.Drawing.Point(360, 12)
        Me.txtRequestTo.Name = "txtRequestTo"
        Me.txtRequestTo.Size = New System.Drawing.Size(282, 20)
        Me.txtRequestTo.TabIndex = 24
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(309, 15)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(16, 13)
        Me.LabelControl11.TabIndex = 28
        Me.LabelControl11.Text = "To:"
        '
        'txtRemarks
        '
        Me.txtRemarks.Location = New System.Drawing.Point(360, 41)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(282, 55)
        Me.txtRemarks.TabIndex = 25
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(309, 41)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl4.TabIndex = 27
        Me.LabelControl4.Text = "Remarks:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(19, 67)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl3.TabIndex = 26
        Me.LabelControl3.Text = "Project:"
        '
        'txtProject
        '
        Me.txtProject.Location = New System.Drawing.Point(76, 64)
        Me.txtProject.Name = "txtProject"
        Me.txtProject.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtProject.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CONTRACTNAME", "Contract Name", 58, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LOCATION", "Location", 18, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("COMPANYNAME", "Company/Client", 58, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.txtProject.Properties.DataSource = Me.SprLoadProjectsAllBindingSource
        Me.txtProject.Properties.DisplayMember = "CONTRACTNAME"
        Me.txtProject.Properties.DropDownRows = 8
        Me.txtProject.Properties.NullText = ""
        Me.txtProject.Properties.PopupWidth = 288
        Me.txtProject.Properties.ValueMember = "INDEXER"
        Me.txtProject.Size = New System.Drawing.Size(139, 20)
        Me.txtProject.TabIndex = 22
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
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(19, 41)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl2.TabIndex = 23
        Me.LabelControl2.Text = "Date:"
        '
        'txtDate
        '
        Me.txtDate.EditValue = Nothing
        Me.txtDate.Location = New System.Drawing.Point(76, 38)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDate.Size = New System.Drawing.Size(141, 20)
        Me.txtDate.TabIndex = 21
        '
        'txtTransNo
        '
        Me.txtTransNo.Location = New System.Drawing.Point(76, 12)
        Me.txtTransNo.Name = "txtTransNo"
        Me.txtTransNo.Properties.ReadOnly = True
        Me.txtTransNo.Size = New System.Drawing.Size(141, 20)
        Me.txtTransNo.TabIndex = 19
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(19, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl1.TabIndex = 20
        Me.LabelControl1.Text = "Trans. No:"
        '
        'SprLoadProjectsAllTableAdapter
        '
        Me.SprLoadProjectsAllTableAdapter.ClearBeforeFill = True
        '
        'gridMaterial
        '
        Me.gridMaterial.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridMaterial.Location = New System.Drawing.Point(12, 114)
        Me.gridMaterial.MainView = Me.BandedGridView1
        Me.gridMaterial.Name = "gridMaterial"
        Me.gridMaterial.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.repCharges, Me.popup, Me.repCurrency})
        Me.gridMaterial.Size = New System.Drawing.Size(1023, 580)
        Me.gridMaterial.TabIndex = 30
        Me.gridMaterial.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1, Me.GridView2})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.GridBand2, Me.GridBand3, Me.GridBand4, Me.GridBand13})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colINDEXER, Me.colSALES_DESCRIPTION, Me.colUNITMEASURE, Me.colBUDGET, Me.colACTUAL, Me.colREQUEST, Me.colONHAND, Me.colTOTALORDERED, Me.colTOTALRECEIVED, Me.colTOTALTRANSFER, Me.colPURPOSE, Me.colESTIMATEDCOST, Me.colESTIMATEDAMOUNT, Me.colDATENEEDED, Me.colAPPROVEDQUANTITY, Me.colREMARKS, Me.colBUNITPRICE, Me.colCHARGE_INDEXER, Me.colITEMNAME_NUMBER1, Me.colFunc})
        Me.BandedGridView1.GridControl = Me.gridMaterial
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsView.ColumnAutoWidth = False
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.Columns.Add(Me.colFunc)
        Me.GridBand1.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridBand1.MinWidth = 20
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 35
        '
        'colFunc
        '
        Me.colFunc.Caption = "..."
        Me.colFunc.ColumnEdit = Me.popup
        Me.colFunc.Name = "colFunc"
        Me.colFunc.Visible = True
        Me.colFunc.Width = 35
        '
        'popup
        '
        Me.popup.AutoHeight = False
        Me.popup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.popup.Name = "popup"
        Me.popup.PopupControl = Me.popupUnitMsr
        '
        'popupUnitMsr
        '
        Me.popupUnitMsr.Controls.Add(Me.gridlookup)
        Me.popupUnitMsr.Location = New System.Drawing.Point(923, 42)
        Me.popupUnitMsr.Name = "popupUnitMsr"
        Me.popupUnitMsr.Size = New System.Drawing.Size(226, 152)
        Me.popupUnitMsr.TabIndex = 31
        '
        'gridlookup
        '
        Me.gridlookup.DataSource = Me.SprLoadUnitMsrForSupplierBindingSource
        Me.gridlookup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridlookup.Location = New System.Drawing.Point(0, 0)
        Me.gridlookup.MainView = Me.gridviewlookup
        Me.gridlookup.Name = "gridlookup"
        Me.gridlookup.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit4})
        Me.gridlookup.Size = New System.Drawing.Size(226, 152)
        Me.gridlookup.TabIndex = 6
        Me.gridlookup.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridviewlookup})
        '
        'SprLoadUnitMsrForSupplierBindingSource
        '
        Me.SprLoadUnitMsrForSupplierBindingSource.DataMember = "sprLoadUnitMsrForSupplier"
        Me.SprLoadUnitMsrForSupplierBindingSource.DataSource = Me.UNITMEASURE_FOR_SUPPLIER
        '
        'UNITMEASURE_FOR_SUPPLIER
        '
        Me.UNITMEASURE_FOR_SUPPLIER.DataSetName = "UNITMEASURE_FOR_SUPPLIER"
        Me.UNITMEASURE_FOR_SUPPLIER.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gridviewlookup
        '
        Me.gridviewlookup.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.colUNITMSR_INDEXER1, Me.colCONVERSION, Me.colUNITCOST})
        Me.gridviewlookup.CustomizationFormBounds = New System.Drawing.Rectangle(422, 122, 208, 189)
        Me.gridviewlookup.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gridviewlookup.GridControl = Me.gridlookup
        Me.gridviewlookup.Name = "gridviewlookup"
        Me.gridviewlookup.OptionsBehavior.Editable = False
        Me.gridviewlookup.OptionsView.ColumnAutoWidth = False
        Me.gridviewlookup.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "INDEXER"
        Me.GridColumn1.FieldName = "INDEXER"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'colUNITMSR_INDEXER1
        '
        Me.colUNITMSR_INDEXER1.Caption = "Unit Msr."
        Me.colUNITMSR_INDEXER1.ColumnEdit = Me.RepositoryItemLookUpEdit4
        Me.colUNITMSR_INDEXER1.FieldName = "UNITMSR_INDEXER"
        Me.colUNITMSR_INDEXER1.Name = "colUNITMSR_INDEXER1"
        Me.colUNITMSR_INDEXER1.Visible = True
        Me.colUNITMSR_INDEXER1.VisibleIndex = 0
        Me.colUNITMSR_INDEXER1.Width = 128
        '
        'RepositoryItemLookUpEdit4
        '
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
        '
        'TblItemUnitMeasuresBindingSource
        '
        Me.TblItemUnitMeasuresBindingSource.DataMember = "tblItemUnitMeasures"
        Me.TblItemUnitMeasuresBindingSource.DataSource = Me.UNITMEASURE
        '
        'UNITMEASURE
        '
        Me.UNITMEASURE.DataSetName = "UNITMEASURE"
        Me.UNITMEASURE.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'colCONVERSION
        '
        Me.colCONVERSION.Caption = "CONVERSION"
        Me.colCONVERSION.FieldName = "CONVERSION"
        Me.colCONVERSION.Name = "colCONVERSION"
        '
        'colUNITCOST
        '
        Me.colUNITCOST.Caption = "Unit Cost"
        Me.colUNITCOST.DisplayFormat.FormatString = "c2"
        Me.colUNITCOST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colUNITCOST.FieldName = "UNITCOST"
        Me.colUNITCOST.Name = "colUNITCOST"
        Me.colUNITCOST.OptionsColumn.ReadOnly = True
        Me.colUNITCOST.Width = 91
        '
        'GridBand2
        '
        Me.GridBand2.Columns.Add(Me.colINDEXER)
        Me.GridBand2.Columns.Add(Me.colCHARGE_INDEXER)
        Me.GridBand2.Columns.Add(Me.colITEMNAME_NUMBER1)
        Me.GridBand2.Columns.Add(Me.colSALES_DESCRIPTION)
        Me.GridBand2.Columns.Add(Me.colUNITMEASURE)
        Me.GridBand2.Columns.Add(Me.colBUDGET)
        Me.GridBand2.Columns.Add(Me.colACTUAL)
        Me.GridBand2.MinWidth = 20
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.Width = 541
        '
        'colINDEXER
        '
        Me.colINDEXER.Caption = "INDEXER"
        Me.colINDEXER.FieldName = "INDEXER"
        Me.colINDEXER.Name = "colINDEXER"
        Me.colINDEXER.Width = 78
        '
        'colCHARGE_INDEXER
        '
        Me.colCHARGE_INDEXER.Caption = "Charges"
        Me.colCHARGE_INDEXER.ColumnEdit = Me.repCharges
        Me.colCHARGE_INDEXER.FieldName = "CHARGE_INDEXER"
        Me.colCHARGE_INDEXER.Name = "colCHARGE_INDEXER"
        Me.colCHARGE_INDEXER.Width = 97
        '
        'repCharges
        '
        Me.repCharges.AutoHeight = False
        Me.repCharges.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repCharges.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DESCRIPTION", "Charges", 88, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.repCharges.DisplayMember = "DESCRIPTION"
        Me.repCharges.DropDownRows = 8
        Me.repCharges.Name = "repCharges"
        Me.repCharges.NullText = ""
        Me.repCharges.ValueMember = "INDEXER"
        '
        'colITEMNAME_NUMBER1
        '
        Me.colITEMNAME_NUMBER1.Caption = "Item No."
        Me.colITEMNAME_NUMBER1.FieldName = "ITEMNAME_NUMBER"
        Me.colITEMNAME_NUMBER1.Name = "colITEMNAME_NUMBER1"
        Me.colITEMNAME_NUMBER1.OptionsColumn.AllowEdit = False
        Me.colITEMNAME_NUMBER1.Visible = True
        Me.colITEMNAME_NUMBER1.Width = 117
        '
        'colSALES_DESCRIPTION
        '
        Me.colSALES_DESCRIPTION.Caption = "Description"
        Me.colSALES_DESCRIPTION.FieldName = "DESCRIPTION"
        Me.colSALES_DESCRIPTION.Name = "colSALES_DESCRIPTION"
        Me.colSALES_DESCRIPTION.OptionsColumn.AllowEdit = False
        Me.colSALES_DESCRIPTION.Visible = True
        Me.colSALES_DESCRIPTION.Width = 167
        '
        'colUNITMEASURE
        '
        Me.colUNITMEASURE.Caption = "U/M"
        Me.colUNITMEASURE.FieldName = "UNITMEASURE"
        Me.colUNITMEASURE.Name = "colUNITMEASURE"
        Me.colUNITMEASURE.OptionsColumn.AllowEdit = False
        Me.colUNITMEASURE.Visible = True
        Me.colUNITMEASURE.Width = 94
        '
        'colBUDGET
        '
        Me.colBUDGET.Caption = "Budget"
        Me.colBUDGET.DisplayFormat.FormatString = "n2"
        Me.colBUDGET.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBUDGET.FieldName = "BUDGET"
        Me.colBUDGET.Name = "colBUDGET"
        Me.colBUDGET.OptionsColumn.AllowEdit = False
        Me.colBUDGET.Visible = True
        Me.colBUDGET.Width = 78
        '
        'colACTUAL
        '
        Me.colACTUAL.Caption = "Actual Issued"
        Me.colACTUAL.DisplayFormat.FormatString = "n2"
        Me.colACTUAL.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colACTUAL.FieldName = "ACTUAL"
        Me.colACTUAL.Name = "colACTUAL"
        Me.colACTUAL.OptionsColumn.AllowEdit = False
        Me.colACTUAL.Visible = True
        Me.colACTUAL.Width = 85
        '
        'GridBand3
        '
        Me.GridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand3.Caption = "Request"
        Me.GridBand3.Columns.Add(Me.colBUNITPRICE)
        Me.GridBand3.Columns.Add(Me.colESTIMATEDCOST)
        Me.GridBand3.Columns.Add(Me.colESTIMATEDAMOUNT)
        Me.GridBand3.Columns.Add(Me.colPURPOSE)
        Me.GridBand3.Columns.Add(Me.colDATENEEDED)
        Me.GridBand3.Columns.Add(Me.colREQUEST)
        Me.GridBand3.MinWidth = 20
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.Width = 507
        '
        'colBUNITPRICE
        '
        Me.colBUNITPRICE.Caption = "Estimated Unit Cost"
        Me.colBUNITPRICE.ColumnEdit = Me.repCurrency
        Me.colBUNITPRICE.DisplayFormat.FormatString = "c2"
        Me.colBUNITPRICE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBUNITPRICE.FieldName = "BUNITPRICE"
        Me.colBUNITPRICE.Name = "colBUNITPRICE"
        Me.colBUNITPRICE.Visible = True
        Me.colBUNITPRICE.Width = 123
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
        'colESTIMATEDCOST
        '
        Me.colESTIMATEDCOST.Caption = "Estimated Cost"
        Me.colESTIMATEDCOST.DisplayFormat.FormatString = "c2"
        Me.colESTIMATEDCOST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colESTIMATEDCOST.FieldName = "ESTIMATEDCOST"
        Me.colESTIMATEDCOST.Name = "colESTIMATEDCOST"
        Me.colESTIMATEDCOST.Width = 93
        '
        'colESTIMATEDAMOUNT
        '
        Me.colESTIMATEDAMOUNT.Caption = "Est. Amount"
        Me.colESTIMATEDAMOUNT.DisplayFormat.FormatString = "c2"
        Me.colESTIMATEDAMOUNT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colESTIMATEDAMOUNT.FieldName = "ESTIMATEDAMOUNT"
        Me.colESTIMATEDAMOUNT.Name = "colESTIMATEDAMOUNT"
        Me.colESTIMATEDAMOUNT.OptionsColumn.ReadOnly = True
        Me.colESTIMATEDAMOUNT.Visible = True
        Me.colESTIMATEDAMOUNT.Width = 94
        '
        'colPURPOSE
        '
        Me.colPURPOSE.Caption = "Purpose"
        Me.colPURPOSE.FieldName = "PURPOSE"
        Me.colPURPOSE.Name = "colPURPOSE"
        Me.colPURPOSE.Visible = True
        Me.colPURPOSE.Width = 77
        '
        'colDATENEEDED
        '
        Me.colDATENEEDED.Caption = "Date Needed"
        Me.colDATENEEDED.DisplayFormat.FormatString = "d"
        Me.colDATENEEDED.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDATENEEDED.FieldName = "DATENEEDED"
        Me.colDATENEEDED.Name = "colDATENEEDED"
        Me.colDATENEEDED.Visible = True
        Me.colDATENEEDED.Width = 92
        '
        'colREQUEST
        '
        Me.colREQUEST.Caption = "Requested Quantity"
        Me.colREQUEST.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colREQUEST.FieldName = "REQUEST"
        Me.colREQUEST.Name = "colREQUEST"
        Me.colREQUEST.Visible = True
        Me.colREQUEST.Width = 121
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatString = "n2"
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.EditFormat.FormatString = "n2"
        Me.RepositoryItemTextEdit1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.Mask.EditMask = "n2"
        Me.RepositoryItemTextEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridBand4
        '
        Me.GridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand4.Caption = "Status"
        Me.GridBand4.Columns.Add(Me.colTOTALRECEIVED)
        Me.GridBand4.Columns.Add(Me.colTOTALTRANSFER)
        Me.GridBand4.Columns.Add(Me.colONHAND)
        Me.GridBand4.Columns.Add(Me.colTOTALORDERED)
        Me.GridBand4.MinWidth = 20
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.Width = 380
        '
        'colTOTALRECEIVED
        '
        Me.colTOTALRECEIVED.Caption = "Qty Received"
        Me.colTOTALRECEIVED.DisplayFormat.FormatString = "n2"
        Me.colTOTALRECEIVED.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTOTALRECEIVED.FieldName = "TOTALRECEIVED"
        Me.colTOTALRECEIVED.Name = "colTOTALRECEIVED"
        Me.colTOTALRECEIVED.Visible = True
        Me.colTOTALRECEIVED.Width = 88
        '
        'colTOTALTRANSFER
        '
        Me.colTOTALTRANSFER.Caption = "In Transit"
        Me.colTOTALTRANSFER.DisplayFormat.FormatString = "n2"
        Me.colTOTALTRANSFER.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTOTALTRANSFER.FieldName = "TOTALTRANSFER"
        Me.colTOTALTRANSFER.Name = "colTOTALTRANSFER"
        Me.colTOTALTRANSFER.Visible = True
        Me.colTOTALTRANSFER.Width = 82
        '
        'colONHAND
        '
        Me.colONHAND.Caption = "Inv. On  Hand"
        Me.colONHAND.DisplayFormat.FormatString = "n2"
        Me.colONHAND.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colONHAND.FieldName = "ONHAND"
        Me.colONHAND.Name = "colONHAND"
        Me.colONHAND.Visible = True
        Me.colONHAND.Width = 104
        '
        'colTOTALORDERED
        '
        Me.colTOTALORDERED.Caption = "On Order"
        Me.colTOTALORDERED.DisplayFormat.FormatString = "n2"
        Me.colTOTALORDERED.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTOTALORDERED.FieldName = "TOTALORDERED"
        Me.colTOTALORDERED.Name = "colTOTALORDERED"
        Me.colTOTALORDERED.Visible = True
        Me.colTOTALORDERED.Width = 106
        '
        'GridBand13
        '
        Me.GridBand13.Columns.Add(Me.colAPPROVEDQUANTITY)
        Me.GridBand13.Columns.Add(Me.colREMARKS)
        Me.GridBand13.MinWidth = 20
        Me.GridBand13.Name = "GridBand13"
        Me.GridBand13.Width = 276
        '
        'colAPPROVEDQUANTITY
        '
        Me.colAPPROVEDQUANTITY.Caption = "Approved Qty."
        Me.colAPPROVEDQUANTITY.FieldName = "APPROVEDQUANTITY"
        Me.colAPPROVEDQUANTITY.Name = "colAPPROVEDQUANTITY"
        Me.colAPPROVEDQUANTITY.Visible = True
        Me.colAPPROVEDQUANTITY.Width = 106
        '
        'colREMARKS
        '
        Me.colREMARKS.Caption = "Remarks"
        Me.colREMARKS.FieldName = "REMARKS"
        Me.colREMARKS.Name = "colREMARKS"
        Me.colREMARKS.Visible = True
        Me.colREMARKS.Width = 170
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.gridMaterial
        Me.GridView2.Name = "GridView2"
        '
        'TblItemUnitMeasuresTableAdapter
        '
        Me.TblItemUnitMeasuresTableAdapter.ClearBeforeFill = True
        '
        'lnkRemoveItem
        '
        Me.lnkRemoveItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkRemoveItem.AutoSize = True
        Me.lnkRemoveItem.Location = New System.Drawing.Point(69, 699)
        Me.lnkRemoveItem.Name = "lnkRemoveItem"
        Me.lnkRemoveItem.Size = New System.Drawing.Size(71, 13)
        Me.lnkRemoveItem.TabIndex = 33
        Me.lnkRemoveItem.TabStop = True
        Me.lnkRemoveItem.Text = "Remove Item"
        '
        'lnkAddItem
        '
        Me.lnkAddItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkAddItem.AutoSize = True
        Me.lnkAddItem.Location = New System.Drawing.Point(12, 699)
        Me.lnkAddItem.Name = "lnkAddItem"
        Me.lnkAddItem.Size = New System.Drawing.Size(51, 13)
        Me.lnkAddItem.TabIndex = 32
        Me.lnkAddItem.TabStop = True
        Me.lnkAddItem.Text = "Add Item"
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(577, 700)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(110, 41)
        Me.cmdPrint.TabIndex = 37
        Me.cmdPrint.Text = "&Print"
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNew.Location = New System.Drawing.Point(693, 700)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(110, 41)
        Me.cmdNew.TabIndex = 36
        Me.cmdNew.Text = "&New"
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Location = New System.Drawing.Point(809, 700)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(110, 41)
        Me.cmdSave.TabIndex = 35
        Me.cmdSave.Text = "&Save"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Location = New System.Drawing.Point(925, 700)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(110, 41)
        Me.cmdClose.TabIndex = 34
        Me.cmdClose.Text = "&Close"
        '
        'txtRecommendedBy
        '
        Me.txtRecommendedBy.Location = New System.Drawing.Point(758, 37)
        Me.txtRecommendedBy.Name = "txtRecommendedBy"
        Me.txtRecommendedBy.Size = New System.Drawing.Size(165, 20)
        Me.txtRecommendedBy.TabIndex = 41
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(649, 39)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl10.TabIndex = 40
        Me.LabelControl10.Text = "Recommended By:"
        '
        'txtRequestedBy
        '
        Me.txtRequestedBy.Location = New System.Drawing.Point(758, 14)
        Me.txtRequestedBy.Name = "txtRequestedBy"
        Me.txtRequestedBy.Size = New System.Drawing.Size(165, 20)
        Me.txtRequestedBy.TabIndex = 39
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(650, 17)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl9.TabIndex = 38
        Me.LabelControl9.Text = "Requested By:"
        '
        'SprLoadUnitMsrForSupplierTableAdapter
        '
        Me.SprLoadUnitMsrForSupplierTableAdapter.ClearBeforeFill = True
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(19, 91)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl5.TabIndex = 43
        Me.LabelControl5.Text = "Task:"
        '
        'cboTasks
        '
        Me.cboTasks.Location = New System.Drawing.Point(76, 88)
        Me.cboTasks.Name = "cboTasks"
        Me.cboTasks.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTasks.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TaskCode", "Task Code", 78, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TaskName", "Task Name", 88, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.cboTasks.Properties.DataSource = Me.SprLoadTaskNamesMiniBindingSource
        Me.cboTasks.Properties.DisplayMember = "TaskName"
        Me.cboTasks.Properties.DropDownRows = 8
        Me.cboTasks.Properties.NullText = ""
        Me.cboTasks.Properties.PopupWidth = 288
        Me.cboTasks.Properties.ValueMember = "INDEXER"
        Me.cboTasks.Size = New System.Drawing.Size(139, 20)
        Me.cboTasks.TabIndex = 42
        '
        'SprLoadTaskNamesMiniBindingSource
        '
        Me.SprLoadTaskNamesMiniBindingSource.DataMember = "sprLoadTaskNamesMini"
        Me.SprLoadTaskNamesMiniBindingSource.DataSource = Me.TASKNAMES_MINI
        '
        'TASKNAMES_MINI
        '
        Me.TASKNAMES_MINI.DataSetName = "TASKNAMES_MINI"
        Me.TASKNAMES_MINI.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SprLoadTaskNamesMiniTableAdapter
        '
        Me.SprLoadTaskNamesMiniTableAdapter.ClearBeforeFill = True
        '
        'frmRequest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1047, 747)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.cboTasks)
        Me.Controls.Add(Me.txtRecommendedBy)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.txtRequestedBy)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.lnkRemoveItem)
        Me.Controls.Add(Me.lnkAddItem)
        Me.Controls.Add(Me.popupUnitMsr)
        Me.Controls.Add(Me.gridMaterial)
        Me.Controls.Add(Me.cmdLoad)
        Me.Controls.Add(Me.txtRequestTo)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.txtRemarks)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtProject)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtDate)
        Me.Controls.Add(Me.txtTransNo)
        Me.Controls.Add(Me.LabelControl1)
        Me.Name = "frmRequest"
        Me.Text = "Material Request New"
        CType(Me.txtRequestTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadProjectsAllBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PROJECTS_ALL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTransNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridMaterial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupUnitMsr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupUnitMsr.ResumeLayout(False)
        CType(Me.gridlookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadUnitMsrForSupplierBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UNITMEASURE_FOR_SUPPLIER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridviewlookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblItemUnitMeasuresBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UNITMEASURE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repCharges, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repCurrency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecommendedBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRequestedBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTasks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadTaskNamesMiniBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TASKNAMES_MINI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdLoad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtRequestTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRemarks As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtProject As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtTransNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SprLoadProjectsAllBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PROJECTS_ALL As ProjectMonitoringFinal.PROJECTS_ALL
    Friend WithEvents SprLoadProjectsAllTableAdapter As ProjectMonitoringFinal.PROJECTS_ALLTableAdapters.sprLoadProjectsAllTableAdapter
    Friend WithEvents gridMaterial As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colFunc As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents popup As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colINDEXER As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCHARGE_INDEXER As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents repCharges As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colITEMNAME_NUMBER1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSALES_DESCRIPTION As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colUNITMEASURE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colBUDGET As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colACTUAL As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colBUNITPRICE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents repCurrency As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colESTIMATEDCOST As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colESTIMATEDAMOUNT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPURPOSE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colDATENEEDED As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colREQUEST As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colTOTALRECEIVED As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colTOTALTRANSFER As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colONHAND As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colTOTALORDERED As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand13 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colAPPROVEDQUANTITY As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colREMARKS As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents popupUnitMsr As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents gridlookup As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridviewlookup As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUNITMSR_INDEXER1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colCONVERSION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUNITCOST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UNITMEASURE As ProjectMonitoringFinal.UNITMEASURE
    Friend WithEvents TblItemUnitMeasuresBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblItemUnitMeasuresTableAdapter As ProjectMonitoringFinal.UNITMEASURETableAdapters.tblItemUnitMeasuresTableAdapter
    Friend WithEvents lnkRemoveItem As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkAddItem As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtRecommendedBy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRequestedBy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SprLoadUnitMsrForSupplierBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UNITMEASURE_FOR_SUPPLIER As ProjectMonitoringFinal.UNITMEASURE_FOR_SUPPLIER
    Friend WithEvents SprLoadUnitMsrForSupplierTableAdapter As ProjectMonitoringFinal.UNITMEASURE_FOR_SUPPLIERTableAdapters.sprLoadUnitMsrForSupplierTableAdapter
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboTasks As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SprLoadTaskNamesMiniBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TASKNAMES_MINI As ProjectMonitoringFinal.TASKNAMES_MINI
    Friend WithEvents SprLoadTaskNamesMiniTableAdapter As ProjectMonitoringFinal.TASKNAMES_MINITableAdapters.sprLoadTaskNamesMiniTableAdapter
End Class
