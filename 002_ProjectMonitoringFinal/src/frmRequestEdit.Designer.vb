<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRequestEdit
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
        Me.txtRequestTo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtApprovalRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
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
        Me.TblItemUnitMeasuresTableAdapter = New ProjectMonitoringFinal.UNITMEASURETableAdapters.tblItemUnitMeasuresTableAdapter()
        Me.SprLoadUnitMsrForSupplierTableAdapter = New ProjectMonitoringFinal.UNITMEASURE_FOR_SUPPLIERTableAdapters.sprLoadUnitMsrForSupplierTableAdapter()
        Me.gridMaterial = New DevExpress.XtraGrid.GridControl()
        Me.AdvBandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView()
        Me.gridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colFunc = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.popup = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colINDEXER = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCHARGE_INDEXER = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.repCharges = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colITEMNAME_NUMBER = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSALES_DESCRIPTION = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colUNITMEASURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colBUDGET = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colACTUAL = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAPPROVED = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colDISPATCHED = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colREQUEST = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colBUNITPRICE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.repCurrency = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colESTIMATEDAMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPURPOSE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colDATENEEDED = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colBUDGET_QUANTITY = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colQUANTITY_RECEIVED = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colONPO = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colINTRANSIT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colINVENTORYONHAND = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPERCENTAGE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand13 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colAPPROVEDQUANTITY = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.repNumeric = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colREMARKS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colREQUEST_AMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPROCESSED = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPO_REFERENCE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colESTIMATEDCOST = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colDISPATCHEDPRICE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colDISPATCHEDAMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtRecommendedBy = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRequestedBy = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SprLoadProjectsAllTableAdapter = New ProjectMonitoringFinal.PROJECTS_ALLTableAdapters.sprLoadProjectsAllTableAdapter()
        Me.chkDisapproved = New DevExpress.XtraEditors.CheckEdit()
        Me.chkApproved = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.txtRequestTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtApprovalRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadProjectsAllBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PROJECTS_ALL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTransNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupUnitMsr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupUnitMsr.SuspendLayout()
        CType(Me.gridlookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadUnitMsrForSupplierBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UNITMEASURE_FOR_SUPPLIER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridviewlookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblItemUnitMeasuresBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UNITMEASURE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridMaterial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repCharges, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecommendedBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRequestedBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDisapproved.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkApproved.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtRequestTo
        '
        Me.txtRequestTo.Location = New System.Drawing.Point(305, 12)
        Me.txtRequestTo.Name = "txtRequestTo"
        Me.txtRequestTo.Size = New System.Drawing.Size(219, 20)
        Me.txtRequestTo.TabIndex = 35
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(254, 15)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(16, 13)
        Me.LabelControl12.TabIndex = 36
        Me.LabelControl12.Text = "To:"
        '
        'txtApprovalRemarks
        '
        Me.txtApprovalRemarks.Location = New System.Drawing.Point(530, 31)
        Me.txtApprovalRemarks.Name = "txtApprovalRemarks"
        Me.txtApprovalRemarks.Size = New System.Drawing.Size(290, 62)
        Me.txtApprovalRemarks.TabIndex = 34
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(530, 12)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl9.TabIndex = 33
        Me.LabelControl9.Text = "Approval Remarks:"
        '
        'txtRemarks
        '
        Me.txtRemarks.Location = New System.Drawing.Point(305, 38)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Properties.ReadOnly = True
        Me.txtRemarks.Size = New System.Drawing.Size(219, 55)
        Me.txtRemarks.TabIndex = 32
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(254, 40)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl4.TabIndex = 31
        Me.LabelControl4.Text = "Remarks:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(21, 67)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl3.TabIndex = 30
        Me.LabelControl3.Text = "Project:"
        '
        'txtProject
        '
        Me.txtProject.Location = New System.Drawing.Point(78, 64)
        Me.txtProject.Name = "txtProject"
        Me.txtProject.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtProject.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CONTRACTNAME", "Contract Name", 58, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LOCATION", "Location", 18, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("COMPANYNAME", "Company/Client", 58, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.txtProject.Properties.DataSource = Me.SprLoadProjectsAllBindingSource
        Me.txtProject.Properties.DisplayMember = "CONTRACTNAME"
        Me.txtProject.Properties.DropDownRows = 8
        Me.txtProject.Properties.NullText = ""
        Me.txtProject.Properties.PopupWidth = 288
        Me.txtProject.Properties.ReadOnly = True
        Me.txtProject.Properties.ValueMember = "INDEXER"
        Me.txtProject.Size = New System.Drawing.Size(141, 20)
        Me.txtProject.TabIndex = 29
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
        Me.LabelControl2.Location = New System.Drawing.Point(21, 41)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl2.TabIndex = 28
        Me.LabelControl2.Text = "Date:"
        '
        'txtDate
        '
        Me.txtDate.EditValue = Nothing
        Me.txtDate.Location = New System.Drawing.Point(78, 38)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDate.Properties.ReadOnly = True
        Me.txtDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDate.Size = New System.Drawing.Size(141, 20)
        Me.txtDate.TabIndex = 27
        '
        'txtTransNo
        '
        Me.txtTransNo.Location = New System.Drawing.Point(78, 12)
        Me.txtTransNo.Name = "txtTransNo"
        Me.txtTransNo.Properties.ReadOnly = True
        Me.txtTransNo.Size = New System.Drawing.Size(141, 20)
        Me.txtTransNo.TabIndex = 26
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(21, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "Trans. No:"
        '
        'popupUnitMsr
        '
        Me.popupUnitMsr.Controls.Add(Me.gridlookup)
        Me.popupUnitMsr.Location = New System.Drawing.Point(997, 12)
        Me.popupUnitMsr.Name = "popupUnitMsr"
        Me.popupUnitMsr.Size = New System.Drawing.Size(252, 145)
        Me.popupUnitMsr.TabIndex = 37
        '
        'gridlookup
        '
        Me.gridlookup.DataSource = Me.SprLoadUnitMsrForSupplierBindingSource
        Me.gridlookup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridlookup.Location = New System.Drawing.Point(0, 0)
        Me.gridlookup.MainView = Me.gridviewlookup
        Me.gridlookup.Name = "gridlookup"
        Me.gridlookup.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit4})
        Me.gridlookup.Size = New System.Drawing.Size(252, 145)
        Me.gridlookup.TabIndex = 7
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
        'TblItemUnitMeasuresTableAdapter
        '
        Me.TblItemUnitMeasuresTableAdapter.ClearBeforeFill = True
        '
        'SprLoadUnitMsrForSupplierTableAdapter
        '
        Me.SprLoadUnitMsrForSupplierTableAdapter.ClearBeforeFill = True
        '
        'gridMaterial
        '
        Me.gridMaterial.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridMaterial.Location = New System.Drawing.Point(12, 99)
        Me.gridMaterial.MainView = Me.AdvBandedGridView1
        Me.gridMaterial.Name = "gridMaterial"
        Me.gridMaterial.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.repNumeric, Me.repCharges, Me.repCurrency, Me.popup})
        Me.gridMaterial.Size = New System.Drawing.Size(1002, 538)
        Me.gridMaterial.TabIndex = 38
        Me.gridMaterial.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView1, Me.GridView2})
        '
        'AdvBandedGridView1
        '
        Me.AdvBandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gridBand1, Me.GridBand2, Me.GridBand3, Me.GridBand4, Me.GridBand13})
        Me.AdvBandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colINDEXER, Me.colSALES_DESCRIPTION, Me.colUNITMEASURE, Me.colBUDGET, Me.colACTUAL, Me.colREQUEST, Me.colAPPROVED, Me.colDISPATCHED, Me.colREQUEST_AMOUNT, Me.colREMARKS, Me.colQUANTITY_RECEIVED, Me.colPURPOSE, Me.colPROCESSED, Me.colPO_REFERENCE, Me.colPERCENTAGE, Me.colONPO, Me.colINVENTORYONHAND, Me.colINTRANSIT, Me.colESTIMATEDCOST, Me.colESTIMATEDAMOUNT, Me.colDISPATCHEDPRICE, Me.colDISPATCHEDAMOUNT, Me.colDATENEEDED, Me.colBUDGET_QUANTITY, Me.colAPPROVEDQUANTITY, Me.colBUNITPRICE, Me.colITEMNAME_NUMBER, Me.colCHARGE_INDEXER, Me.colFunc})
        Me.AdvBandedGridView1.CustomizationFormBounds = New System.Drawing.Rectangle(331, 589, 223, 236)
        Me.AdvBandedGridView1.GridControl = Me.gridMaterial
        Me.AdvBandedGridView1.Name = "AdvBandedGridView1"
        Me.AdvBandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'gridBand1
        '
        Me.gridBand1.Columns.Add(Me.colFunc)
        Me.gridBand1.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.gridBand1.Name = "gridBand1"
        Me.gridBand1.Width = 37
        '
        'colFunc
        '
        Me.colFunc.Caption = "..."
        Me.colFunc.ColumnEdit = Me.popup
        Me.colFunc.Name = "colFunc"
        Me.colFunc.Visible = True
        Me.colFunc.Width = 37
        '
        'popup
        '
        Me.popup.AutoHeight = False
        Me.popup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.popup.Name = "popup"
        Me.popup.PopupControl = Me.popupUnitMsr
        '
        'GridBand2
        '
        Me.GridBand2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand2.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand2.Columns.Add(Me.colINDEXER)
        Me.GridBand2.Columns.Add(Me.colCHARGE_INDEXER)
        Me.GridBand2.Columns.Add(Me.colITEMNAME_NUMBER)
        Me.GridBand2.Columns.Add(Me.colSALES_DESCRIPTION)
        Me.GridBand2.Columns.Add(Me.colUNITMEASURE)
        Me.GridBand2.Columns.Add(Me.colBUDGET)
        Me.GridBand2.Columns.Add(Me.colACTUAL)
        Me.GridBand2.Columns.Add(Me.colAPPROVED)
        Me.GridBand2.Columns.Add(Me.colDISPATCHED)
        Me.GridBand2.MinWidth = 20
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.Width = 308
        '
        'colINDEXER
        '
        Me.colINDEXER.Caption = "INDEXER"
        Me.colINDEXER.FieldName = "INDEXER"
        Me.colINDEXER.Name = "colINDEXER"
        Me.colINDEXER.OptionsColumn.AllowEdit = False
        Me.colINDEXER.OptionsColumn.ReadOnly = True
        '
        'colCHARGE_INDEXER
        '
        Me.colCHARGE_INDEXER.Caption = "Charges"
        Me.colCHARGE_INDEXER.ColumnEdit = Me.repCharges
        Me.colCHARGE_INDEXER.FieldName = "CHARGE_INDEXER"
        Me.colCHARGE_INDEXER.Name = "colCHARGE_INDEXER"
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
        'colITEMNAME_NUMBER
        '
        Me.colITEMNAME_NUMBER.AutoFillDown = True
        Me.colITEMNAME_NUMBER.Caption = "Item Code"
        Me.colITEMNAME_NUMBER.FieldName = "ITEMNAME_NUMBER"
        Me.colITEMNAME_NUMBER.Name = "colITEMNAME_NUMBER"
        Me.colITEMNAME_NUMBER.OptionsColumn.AllowEdit = False
        Me.colITEMNAME_NUMBER.OptionsColumn.ReadOnly = True
        Me.colITEMNAME_NUMBER.Visible = True
        Me.colITEMNAME_NUMBER.Width = 94
        '
        'colSALES_DESCRIPTION
        '
        Me.colSALES_DESCRIPTION.AutoFillDown = True
        Me.colSALES_DESCRIPTION.Caption = "Description"
        Me.colSALES_DESCRIPTION.FieldName = "DESCRIPTION"
        Me.colSALES_DESCRIPTION.Name = "colSALES_DESCRIPTION"
        Me.colSALES_DESCRIPTION.OptionsColumn.AllowEdit = False
        Me.colSALES_DESCRIPTION.OptionsColumn.ReadOnly = True
        Me.colSALES_DESCRIPTION.Visible = True
        Me.colSALES_DESCRIPTION.Width = 158
        '
        'colUNITMEASURE
        '
        Me.colUNITMEASURE.AutoFillDown = True
        Me.colUNITMEASURE.Caption = "U/M"
        Me.colUNITMEASURE.FieldName = "UNITMEASURE"
        Me.colUNITMEASURE.Name = "colUNITMEASURE"
        Me.colUNITMEASURE.OptionsColumn.AllowEdit = False
        Me.colUNITMEASURE.OptionsColumn.ReadOnly = True
        Me.colUNITMEASURE.Visible = True
        Me.colUNITMEASURE.Width = 56
        '
        'colBUDGET
        '
        Me.colBUDGET.Caption = "Budget"
        Me.colBUDGET.DisplayFormat.FormatString = "n2"
        Me.colBUDGET.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBUDGET.FieldName = "BUDGET"
        Me.colBUDGET.Name = "colBUDGET"
        Me.colBUDGET.OptionsColumn.AllowEdit = False
        Me.colBUDGET.OptionsColumn.ReadOnly = True
        '
        'colACTUAL
        '
        Me.colACTUAL.Caption = "Actual"
        Me.colACTUAL.DisplayFormat.FormatString = "n2"
        Me.colACTUAL.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colACTUAL.FieldName = "ACTUAL"
        Me.colACTUAL.Name = "colACTUAL"
        Me.colACTUAL.OptionsColumn.AllowEdit = False
        Me.colACTUAL.OptionsColumn.ReadOnly = True
        '
        'colAPPROVED
        '
        Me.colAPPROVED.Caption = "Approved"
        Me.colAPPROVED.FieldName = "APPROVED"
        Me.colAPPROVED.Name = "colAPPROVED"
        Me.colAPPROVED.OptionsColumn.AllowEdit = False
        Me.colAPPROVED.OptionsColumn.ReadOnly = True
        Me.colAPPROVED.Width = 78
        '
        'colDISPATCHED
        '
        Me.colDISPATCHED.Caption = "Dispatched"
        Me.colDISPATCHED.FieldName = "DISPATCHED"
        Me.colDISPATCHED.Name = "colDISPATCHED"
        Me.colDISPATCHED.OptionsColumn.AllowEdit = False
        Me.colDISPATCHED.OptionsColumn.ReadOnly = True
        '
        'GridBand3
        '
        Me.GridBand3.Caption = "Requests"
        Me.GridBand3.Columns.Add(Me.colREQUEST)
        Me.GridBand3.Columns.Add(Me.colBUNITPRICE)
        Me.GridBand3.Columns.Add(Me.colESTIMATEDAMOUNT)
        Me.GridBand3.Columns.Add(Me.colPURPOSE)
        Me.GridBand3.Columns.Add(Me.colDATENEEDED)
        Me.GridBand3.MinWidth = 20
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.Width = 650
        '
        'colREQUEST
        '
        Me.colREQUEST.Caption = "Request"
        Me.colREQUEST.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colREQUEST.FieldName = "REQUEST"
        Me.colREQUEST.Name = "colREQUEST"
        Me.colREQUEST.Visible = True
        Me.colREQUEST.Width = 99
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
        'colBUNITPRICE
        '
        Me.colBUNITPRICE.Caption = "Estimated United Cost(per BOQ)"
        Me.colBUNITPRICE.ColumnEdit = Me.repCurrency
        Me.colBUNITPRICE.FieldName = "ESTIMATEDCOST"
        Me.colBUNITPRICE.Name = "colBUNITPRICE"
        Me.colBUNITPRICE.Visible = True
        Me.colBUNITPRICE.Width = 182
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
        'colESTIMATEDAMOUNT
        '
        Me.colESTIMATEDAMOUNT.Caption = "Estimated Total Amount"
        Me.colESTIMATEDAMOUNT.ColumnEdit = Me.repCurrency
        Me.colESTIMATEDAMOUNT.DisplayFormat.FormatString = "c2"
        Me.colESTIMATEDAMOUNT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colESTIMATEDAMOUNT.FieldName = "ESTIMATEDAMOUNT"
        Me.colESTIMATEDAMOUNT.Name = "colESTIMATEDAMOUNT"
        Me.colESTIMATEDAMOUNT.OptionsColumn.AllowEdit = False
        Me.colESTIMATEDAMOUNT.OptionsColumn.ReadOnly = True
        Me.colESTIMATEDAMOUNT.Visible = True
        Me.colESTIMATEDAMOUNT.Width = 140
        '
        'colPURPOSE
        '
        Me.colPURPOSE.Caption = "Purpose"
        Me.colPURPOSE.FieldName = "PURPOSE"
        Me.colPURPOSE.Name = "colPURPOSE"
        Me.colPURPOSE.Visible = True
        Me.colPURPOSE.Width = 110
        '
        'colDATENEEDED
        '
        Me.colDATENEEDED.Caption = "Date Needed"
        Me.colDATENEEDED.DisplayFormat.FormatString = "d"
        Me.colDATENEEDED.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDATENEEDED.FieldName = "DATENEEDED"
        Me.colDATENEEDED.Name = "colDATENEEDED"
        Me.colDATENEEDED.Visible = True
        Me.colDATENEEDED.Width = 119
        '
        'GridBand4
        '
        Me.GridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand4.Caption = "Status"
        Me.GridBand4.Columns.Add(Me.colBUDGET_QUANTITY)
        Me.GridBand4.Columns.Add(Me.colQUANTITY_RECEIVED)
        Me.GridBand4.Columns.Add(Me.colONPO)
        Me.GridBand4.Columns.Add(Me.colINTRANSIT)
        Me.GridBand4.Columns.Add(Me.colINVENTORYONHAND)
        Me.GridBand4.Columns.Add(Me.colPERCENTAGE)
        Me.GridBand4.MinWidth = 20
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.Width = 937
        '
        'colBUDGET_QUANTITY
        '
        Me.colBUDGET_QUANTITY.Caption = "Budget Quantity per BOQ"
        Me.colBUDGET_QUANTITY.FieldName = "BUDGET_QUANTITY"
        Me.colBUDGET_QUANTITY.Name = "colBUDGET_QUANTITY"
        Me.colBUDGET_QUANTITY.OptionsColumn.AllowEdit = False
        Me.colBUDGET_QUANTITY.OptionsColumn.ReadOnly = True
        Me.colBUDGET_QUANTITY.Visible = True
        Me.colBUDGET_QUANTITY.Width = 143
        '
        'colQUANTITY_RECEIVED
        '
        Me.colQUANTITY_RECEIVED.Caption = "Total Qty Received"
        Me.colQUANTITY_RECEIVED.DisplayFormat.FormatString = "n2"
        Me.colQUANTITY_RECEIVED.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colQUANTITY_RECEIVED.FieldName = "QUANTITY_RECEIVED"
        Me.colQUANTITY_RECEIVED.Name = "colQUANTITY_RECEIVED"
        Me.colQUANTITY_RECEIVED.OptionsColumn.AllowEdit = False
        Me.colQUANTITY_RECEIVED.OptionsColumn.ReadOnly = True
        Me.colQUANTITY_RECEIVED.Visible = True
        Me.colQUANTITY_RECEIVED.Width = 124
        '
        'colONPO
        '
        Me.colONPO.Caption = "On P.O. (from Supplier)"
        Me.colONPO.DisplayFormat.FormatString = "n2"
        Me.colONPO.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colONPO.FieldName = "ONPO"
        Me.colONPO.Name = "colONPO"
        Me.colONPO.OptionsColumn.AllowEdit = False
        Me.colONPO.OptionsColumn.ReadOnly = True
        Me.colONPO.Visible = True
        Me.colONPO.Width = 138
        '
        'colINTRANSIT
        '
        Me.colINTRANSIT.AutoFillDown = True
        Me.colINTRANSIT.Caption = "In Transit (from other Warehouse)"
        Me.colINTRANSIT.DisplayFormat.FormatString = "n2"
        Me.colINTRANSIT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colINTRANSIT.FieldName = "INTRANSIT"
        Me.colINTRANSIT.Name = "colINTRANSIT"
        Me.colINTRANSIT.OptionsColumn.AllowEdit = False
        Me.colINTRANSIT.OptionsColumn.ReadOnly = True
        Me.colINTRANSIT.Visible = True
        Me.colINTRANSIT.Width = 204
        '
        'colINVENTORYONHAND
        '
        Me.colINVENTORYONHAND.AutoFillDown = True
        Me.colINVENTORYONHAND.Caption = "Inventory On Hand"
        Me.colINVENTORYONHAND.FieldName = "INVENTORYONHAND"
        Me.colINVENTORYONHAND.Name = "colINVENTORYONHAND"
        Me.colINVENTORYONHAND.OptionsColumn.AllowEdit = False
        Me.colINVENTORYONHAND.OptionsColumn.ReadOnly = True
        Me.colINVENTORYONHAND.Visible = True
        Me.colINVENTORYONHAND.Width = 143
        '
        'colPERCENTAGE
        '
        Me.colPERCENTAGE.Caption = "Total On Ordered vs. Budget(%)"
        Me.colPERCENTAGE.FieldName = "PERCENTAGE"
        Me.colPERCENTAGE.Name = "colPERCENTAGE"
        Me.colPERCENTAGE.OptionsColumn.AllowEdit = False
        Me.colPERCENTAGE.OptionsColumn.ReadOnly = True
        Me.colPERCENTAGE.Visible = True
        Me.colPERCENTAGE.Width = 185
        '
        'GridBand13
        '
        Me.GridBand13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand13.Caption = "Approval"
        Me.GridBand13.Columns.Add(Me.colAPPROVEDQUANTITY)
        Me.GridBand13.Columns.Add(Me.colREMARKS)
        Me.GridBand13.MinWidth = 20
        Me.GridBand13.Name = "GridBand13"
        Me.GridBand13.Width = 329
        '
        'colAPPROVEDQUANTITY
        '
        Me.colAPPROVEDQUANTITY.Caption = "Approved Quantity"
        Me.colAPPROVEDQUANTITY.ColumnEdit = Me.repNumeric
        Me.colAPPROVEDQUANTITY.FieldName = "APPROVEDQUANTITY"
        Me.colAPPROVEDQUANTITY.Name = "colAPPROVEDQUANTITY"
        Me.colAPPROVEDQUANTITY.Visible = True
        Me.colAPPROVEDQUANTITY.Width = 143
        '
        'repNumeric
        '
        Me.repNumeric.AutoHeight = False
        Me.repNumeric.DisplayFormat.FormatString = "n2"
        Me.repNumeric.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repNumeric.EditFormat.FormatString = "n2"
        Me.repNumeric.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repNumeric.Mask.EditMask = "n2"
        Me.repNumeric.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.repNumeric.Name = "repNumeric"
        '
        'colREMARKS
        '
        Me.colREMARKS.AutoFillDown = True
        Me.colREMARKS.Caption = "Remarks"
        Me.colREMARKS.FieldName = "REMARKS"
        Me.colREMARKS.Name = "colREMARKS"
        Me.colREMARKS.Visible = True
        Me.colREMARKS.Width = 186
        '
        'colREQUEST_AMOUNT
        '
        Me.colREQUEST_AMOUNT.FieldName = "REQUEST_AMOUNT"
        Me.colREQUEST_AMOUNT.Name = "colREQUEST_AMOUNT"
        Me.colREQUEST_AMOUNT.OptionsColumn.AllowEdit = False
        Me.colREQUEST_AMOUNT.OptionsColumn.ReadOnly = True
        '
        'colPROCESSED
        '
        Me.colPROCESSED.FieldName = "PROCESSED"
        Me.colPROCESSED.Name = "colPROCESSED"
        Me.colPROCESSED.OptionsColumn.AllowEdit = False
        Me.colPROCESSED.OptionsColumn.ReadOnly = True
        '
        'colPO_REFERENCE
        '
        Me.colPO_REFERENCE.FieldName = "PO_REFERENCE"
        Me.colPO_REFERENCE.Name = "colPO_REFERENCE"
        Me.colPO_REFERENCE.OptionsColumn.AllowEdit = False
        Me.colPO_REFERENCE.OptionsColumn.ReadOnly = True
        '
        'colESTIMATEDCOST
        '
        Me.colESTIMATEDCOST.FieldName = "ESTIMATEDCOST"
        Me.colESTIMATEDCOST.Name = "colESTIMATEDCOST"
        Me.colESTIMATEDCOST.OptionsColumn.AllowEdit = False
        Me.colESTIMATEDCOST.OptionsColumn.ReadOnly = True
        '
        'colDISPATCHEDPRICE
        '
        Me.colDISPATCHEDPRICE.FieldName = "DISPATCHEDPRICE"
        Me.colDISPATCHEDPRICE.Name = "colDISPATCHEDPRICE"
        Me.colDISPATCHEDPRICE.OptionsColumn.AllowEdit = False
        Me.colDISPATCHEDPRICE.OptionsColumn.ReadOnly = True
        '
        'colDISPATCHEDAMOUNT
        '
        Me.colDISPATCHEDAMOUNT.FieldName = "DISPATCHEDAMOUNT"
        Me.colDISPATCHEDAMOUNT.Name = "colDISPATCHEDAMOUNT"
        Me.colDISPATCHEDAMOUNT.OptionsColumn.AllowEdit = False
        Me.colDISPATCHEDAMOUNT.OptionsColumn.ReadOnly = True
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.gridMaterial
        Me.GridView2.Name = "GridView2"
        '
        'txtRecommendedBy
        '
        Me.txtRecommendedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtRecommendedBy.Location = New System.Drawing.Point(369, 652)
        Me.txtRecommendedBy.Name = "txtRecommendedBy"
        Me.txtRecommendedBy.Size = New System.Drawing.Size(165, 20)
        Me.txtRecommendedBy.TabIndex = 42
        '
        'LabelControl10
        '
        Me.LabelControl10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl10.Location = New System.Drawing.Point(274, 655)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl10.TabIndex = 41
        Me.LabelControl10.Text = "Recommended By:"
        '
        'txtRequestedBy
        '
        Me.txtRequestedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtRequestedBy.Location = New System.Drawing.Point(87, 652)
        Me.txtRequestedBy.Name = "txtRequestedBy"
        Me.txtRequestedBy.Size = New System.Drawing.Size(165, 20)
        Me.txtRequestedBy.TabIndex = 40
        '
        'LabelControl11
        '
        Me.LabelControl11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl11.Location = New System.Drawing.Point(10, 655)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl11.TabIndex = 39
        Me.LabelControl11.Text = "Requested By:"
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Location = New System.Drawing.Point(674, 643)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(110, 41)
        Me.cmdDelete.TabIndex = 45
        Me.cmdDelete.Text = "&Delete"
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Location = New System.Drawing.Point(790, 643)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(110, 41)
        Me.cmdSave.TabIndex = 44
        Me.cmdSave.Text = "&Save"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Location = New System.Drawing.Point(906, 643)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(110, 41)
        Me.cmdClose.TabIndex = 43
        Me.cmdClose.Text = "&Close"
        '
        'SprLoadProjectsAllTableAdapter
        '
        Me.SprLoadProjectsAllTableAdapter.ClearBeforeFill = True
        '
        'chkDisapproved
        '
        Me.chkDisapproved.Location = New System.Drawing.Point(826, 64)
        Me.chkDisapproved.Name = "chkDisapproved"
        Me.chkDisapproved.Properties.Caption = "Dis-Approved"
        Me.chkDisapproved.Properties.ReadOnly = True
        Me.chkDisapproved.Size = New System.Drawing.Size(100, 19)
        Me.chkDisapproved.TabIndex = 47
        '
        'chkApproved
        '
        Me.chkApproved.Location = New System.Drawing.Point(826, 39)
        Me.chkApproved.Name = "chkApproved"
        Me.chkApproved.Properties.Caption = "Approved"
        Me.chkApproved.Properties.ReadOnly = True
        Me.chkApproved.Size = New System.Drawing.Size(83, 19)
        Me.chkApproved.TabIndex = 46
        '
        'frmRequestEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 696)
        Me.Controls.Add(Me.chkDisapproved)
        Me.Controls.Add(Me.chkApproved)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.txtRecommendedBy)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.txtRequestedBy)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.gridMaterial)
        Me.Controls.Add(Me.popupUnitMsr)
        Me.Controls.Add(Me.txtRequestTo)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.txtApprovalRemarks)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.txtRemarks)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtProject)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtDate)
        Me.Controls.Add(Me.txtTransNo)
        Me.Controls.Add(Me.LabelControl1)
        Me.Name = "frmRequestEdit"
        Me.Text = "Material Request Update"
        CType(Me.txtRequestTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtApprovalRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadProjectsAllBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PROJECTS_ALL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTransNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupUnitMsr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupUnitMsr.ResumeLayout(False)
        CType(Me.gridlookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadUnitMsrForSupplierBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UNITMEASURE_FOR_SUPPLIER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridviewlookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblItemUnitMeasuresBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UNITMEASURE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridMaterial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repCharges, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repCurrency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecommendedBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRequestedBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDisapproved.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkApproved.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtRequestTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtApprovalRemarks As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRemarks As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtProject As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtTransNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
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
    Friend WithEvents SprLoadUnitMsrForSupplierBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UNITMEASURE_FOR_SUPPLIER As ProjectMonitoringFinal.UNITMEASURE_FOR_SUPPLIER
    Friend WithEvents SprLoadUnitMsrForSupplierTableAdapter As ProjectMonitoringFinal.UNITMEASURE_FOR_SUPPLIERTableAdapters.sprLoadUnitMsrForSupplierTableAdapter
    Friend WithEvents gridMaterial As DevExpress.XtraGrid.GridControl
    Friend WithEvents AdvBandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents gridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colFunc As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents popup As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colINDEXER As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCHARGE_INDEXER As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents repCharges As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colITEMNAME_NUMBER As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSALES_DESCRIPTION As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colUNITMEASURE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colBUDGET As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colACTUAL As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colAPPROVED As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colDISPATCHED As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colREQUEST As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colBUNITPRICE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents repCurrency As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colESTIMATEDAMOUNT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPURPOSE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colDATENEEDED As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colBUDGET_QUANTITY As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colQUANTITY_RECEIVED As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colONPO As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colINTRANSIT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colINVENTORYONHAND As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPERCENTAGE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand13 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colAPPROVEDQUANTITY As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents repNumeric As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colREMARKS As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colREQUEST_AMOUNT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPROCESSED As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPO_REFERENCE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colESTIMATEDCOST As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colDISPATCHEDPRICE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colDISPATCHEDAMOUNT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtRecommendedBy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRequestedBy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SprLoadProjectsAllBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PROJECTS_ALL As ProjectMonitoringFinal.PROJECTS_ALL
    Friend WithEvents SprLoadProjectsAllTableAdapter As ProjectMonitoringFinal.PROJECTS_ALLTableAdapters.sprLoadProjectsAllTableAdapter
    Friend WithEvents chkDisapproved As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkApproved As DevExpress.XtraEditors.CheckEdit
End Class
