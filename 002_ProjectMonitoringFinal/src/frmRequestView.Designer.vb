<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRequestView
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.txtRequestTo = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.chkDisapproved = New DevExpress.XtraEditors.CheckEdit
        Me.chkApproved = New DevExpress.XtraEditors.CheckEdit
        Me.txtApprovalRemarks = New DevExpress.XtraEditors.MemoEdit
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.txtRemarks = New DevExpress.XtraEditors.MemoEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.txtProject = New DevExpress.XtraEditors.LookUpEdit
        Me.SprLoadProjectsAllBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PROJECTS_ALL = New ProjectMonitoringFinal.PROJECTS_ALL
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.txtDate = New DevExpress.XtraEditors.DateEdit
        Me.txtTransNo = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.gridMaterial = New DevExpress.XtraGrid.GridControl
        Me.AdvBandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.colINDEXER = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colCHARGE_INDEXER = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.repCharges = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.colITEMNAME_NUMBER = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSALES_DESCRIPTION = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colUNITMEASURE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colBUDGET = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colACTUAL = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colAPPROVED = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colDISPATCHED = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.colBUNITPRICE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colESTIMATEDAMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colPURPOSE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colDATENEEDED = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colREQUEST = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.colBUDGET_QUANTITY = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colQUANTITY_RECEIVED = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colONPO = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colINTRANSIT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colINVENTORYONHAND = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colPERCENTAGE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.colAPPROVEDQUANTITY = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.repNumeric = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colREMARKS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colREQUEST_AMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colPROCESSED = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colPO_REFERENCE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colESTIMATEDCOST = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colDISPATCHEDPRICE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colDISPATCHEDAMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton
        Me.cmdDisApprove = New DevExpress.XtraEditors.SimpleButton
        Me.cmdApprove = New DevExpress.XtraEditors.SimpleButton
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton
        Me.txtRecommendedBy = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.txtRequestedBy = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.SprLoadProjectsAllTableAdapter = New ProjectMonitoringFinal.PROJECTS_ALLTableAdapters.sprLoadProjectsAllTableAdapter
        CType(Me.txtRequestTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDisapproved.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkApproved.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtApprovalRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadProjectsAllBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PROJECTS_ALL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTransNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridMaterial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repCharges, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecommendedBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRequestedBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtRequestTo
        '
        Me.txtRequestTo.Location = New System.Drawing.Point(305, 12)
        Me.txtRequestTo.Name = "txtRequestTo"
        Me.txtRequestTo.Size = New System.Drawing.Size(219, 20)
        Me.txtRequestTo.TabIndex = 37
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(254, 15)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(16, 13)
        Me.LabelControl12.TabIndex = 38
        Me.LabelControl12.Text = "To:"
        '
        'chkDisapproved
        '
        Me.chkDisapproved.Location = New System.Drawing.Point(826, 56)
        Me.chkDisapproved.Name = "chkDisapproved"
        Me.chkDisapproved.Properties.Caption = "Dis-Approved"
        Me.chkDisapproved.Properties.ReadOnly = True
        Me.chkDisapproved.Size = New System.Drawing.Size(100, 19)
        Me.chkDisapproved.TabIndex = 36
        '
        'chkApproved
        '
        Me.chkApproved.Location = New System.Drawing.Point(826, 31)
        Me.chkApproved.Name = "chkApproved"
        Me.chkApproved.Properties.Caption = "Approved"
        Me.chkApproved.Properties.ReadOnly = True
        Me.chkApproved.Size = New System.Drawing.Size(83, 19)
        Me.chkApproved.TabIndex = 35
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
        Me.txtRemarks.Size = New System.Drawing.Size(219, 52)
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
        Me.txtProject.Size = New System.Drawing.Size(139, 20)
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
        Me.txtDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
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
        'gridMaterial
        '
        Me.gridMaterial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gridMaterial.Location = New System.Drawing.Point(14, 99)
        Me.gridMaterial.MainView = Me.AdvBandedGridView1
        Me.gridMaterial.Name = "gridMaterial"
        Me.gridMaterial.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.repNumeric, Me.repCharges})
        Me.gridMaterial.Size = New System.Drawing.Size(1013, 532)
        Me.gridMaterial.TabIndex = 39
        Me.gridMaterial.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView1, Me.GridView2})
        '
        'AdvBandedGridView1
        '
        Me.AdvBandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.GridBand3, Me.GridBand2, Me.GridBand4})
        Me.AdvBandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colINDEXER, Me.colSALES_DESCRIPTION, Me.colUNITMEASURE, Me.colBUDGET, Me.colACTUAL, Me.colREQUEST, Me.colAPPROVED, Me.colDISPATCHED, Me.colREQUEST_AMOUNT, Me.colREMARKS, Me.colQUANTITY_RECEIVED, Me.colPURPOSE, Me.colPROCESSED, Me.colPO_REFERENCE, Me.colPERCENTAGE, Me.colONPO, Me.colINVENTORYONHAND, Me.colINTRANSIT, Me.colESTIMATEDCOST, Me.colESTIMATEDAMOUNT, Me.colDISPATCHEDPRICE, Me.colDISPATCHEDAMOUNT, Me.colDATENEEDED, Me.colBUDGET_QUANTITY, Me.colAPPROVEDQUANTITY, Me.colBUNITPRICE, Me.colITEMNAME_NUMBER, Me.colCHARGE_INDEXER})
        Me.AdvBandedGridView1.CustomizationFormBounds = New System.Drawing.Rectangle(331, 589, 223, 236)
        Me.AdvBandedGridView1.GridControl = Me.gridMaterial
        Me.AdvBandedGridView1.Name = "AdvBandedGridView1"
        Me.AdvBandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand1.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand1.Columns.Add(Me.colINDEXER)
        Me.GridBand1.Columns.Add(Me.colCHARGE_INDEXER)
        Me.GridBand1.Columns.Add(Me.colITEMNAME_NUMBER)
        Me.GridBand1.Columns.Add(Me.colSALES_DESCRIPTION)
        Me.GridBand1.Columns.Add(Me.colUNITMEASURE)
        Me.GridBand1.Columns.Add(Me.colBUDGET)
        Me.GridBand1.Columns.Add(Me.colACTUAL)
        Me.GridBand1.Columns.Add(Me.colAPPROVED)
        Me.GridBand1.Columns.Add(Me.colDISPATCHED)
        Me.GridBand1.MinWidth = 20
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 308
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
        Me.GridBand3.Columns.Add(Me.colBUNITPRICE)
        Me.GridBand3.Columns.Add(Me.colESTIMATEDAMOUNT)
        Me.GridBand3.Columns.Add(Me.colPURPOSE)
        Me.GridBand3.Columns.Add(Me.colDATENEEDED)
        Me.GridBand3.Columns.Add(Me.colREQUEST)
        Me.GridBand3.MinWidth = 20
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.Width = 650
        '
        'colBUNITPRICE
        '
        Me.colBUNITPRICE.Caption = "Estimated United Cost(per BOQ)"
        Me.colBUNITPRICE.FieldName = "BUNITPRICE"
        Me.colBUNITPRICE.Name = "colBUNITPRICE"
        Me.colBUNITPRICE.OptionsColumn.AllowEdit = False
        Me.colBUNITPRICE.OptionsColumn.ReadOnly = True
        Me.colBUNITPRICE.Visible = True
        Me.colBUNITPRICE.Width = 182
        '
        'colESTIMATEDAMOUNT
        '
        Me.colESTIMATEDAMOUNT.Caption = "Estimated Total Amount"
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
        Me.colPURPOSE.OptionsColumn.AllowEdit = False
        Me.colPURPOSE.OptionsColumn.ReadOnly = True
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
        Me.colDATENEEDED.OptionsColumn.AllowEdit = False
        Me.colDATENEEDED.OptionsColumn.ReadOnly = True
        Me.colDATENEEDED.Visible = True
        Me.colDATENEEDED.Width = 119
        '
        'colREQUEST
        '
        Me.colREQUEST.Caption = "Request"
        Me.colREQUEST.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colREQUEST.FieldName = "REQUEST"
        Me.colREQUEST.Name = "colREQUEST"
        Me.colREQUEST.OptionsColumn.AllowEdit = False
        Me.colREQUEST.OptionsColumn.ReadOnly = True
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
        'GridBand2
        '
        Me.GridBand2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand2.Caption = "Status"
        Me.GridBand2.Columns.Add(Me.colBUDGET_QUANTITY)
        Me.GridBand2.Columns.Add(Me.colQUANTITY_RECEIVED)
        Me.GridBand2.Columns.Add(Me.colONPO)
        Me.GridBand2.Columns.Add(Me.colINTRANSIT)
        Me.GridBand2.Columns.Add(Me.colINVENTORYONHAND)
        Me.GridBand2.Columns.Add(Me.colPERCENTAGE)
        Me.GridBand2.MinWidth = 20
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.Width = 937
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
        'GridBand4
        '
        Me.GridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand4.Caption = "Approval"
        Me.GridBand4.Columns.Add(Me.colAPPROVEDQUANTITY)
        Me.GridBand4.Columns.Add(Me.colREMARKS)
        Me.GridBand4.MinWidth = 20
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.Width = 329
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
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(567, 637)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(110, 41)
        Me.cmdPrint.TabIndex = 43
        Me.cmdPrint.Text = "Print"
        '
        'cmdDisApprove
        '
        Me.cmdDisApprove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDisApprove.Location = New System.Drawing.Point(683, 637)
        Me.cmdDisApprove.Name = "cmdDisApprove"
        Me.cmdDisApprove.Size = New System.Drawing.Size(110, 41)
        Me.cmdDisApprove.TabIndex = 42
        Me.cmdDisApprove.Text = "&Dis-Approve"
        '
        'cmdApprove
        '
        Me.cmdApprove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdApprove.Location = New System.Drawing.Point(799, 637)
        Me.cmdApprove.Name = "cmdApprove"
        Me.cmdApprove.Size = New System.Drawing.Size(110, 41)
        Me.cmdApprove.TabIndex = 41
        Me.cmdApprove.Text = "&Approve"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Location = New System.Drawing.Point(915, 637)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(110, 41)
        Me.cmdClose.TabIndex = 40
        Me.cmdClose.Text = "&Close"
        '
        'txtRecommendedBy
        '
        Me.txtRecommendedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtRecommendedBy.Location = New System.Drawing.Point(373, 646)
        Me.txtRecommendedBy.Name = "txtRecommendedBy"
        Me.txtRecommendedBy.Size = New System.Drawing.Size(165, 20)
        Me.txtRecommendedBy.TabIndex = 47
        '
        'LabelControl10
        '
        Me.LabelControl10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl10.Location = New System.Drawing.Point(278, 649)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl10.TabIndex = 46
        Me.LabelControl10.Text = "Recommended By:"
        '
        'txtRequestedBy
        '
        Me.txtRequestedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtRequestedBy.Location = New System.Drawing.Point(91, 646)
        Me.txtRequestedBy.Name = "txtRequestedBy"
        Me.txtRequestedBy.Size = New System.Drawing.Size(165, 20)
        Me.txtRequestedBy.TabIndex = 45
        '
        'LabelControl11
        '
        Me.LabelControl11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl11.Location = New System.Drawing.Point(14, 649)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl11.TabIndex = 44
        Me.LabelControl11.Text = "Requested By:"
        '
        'SprLoadProjectsAllTableAdapter
        '
        Me.SprLoadProjectsAllTableAdapter.ClearBeforeFill = True
        '
        'frmRequestView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1039, 690)
        Me.Controls.Add(Me.txtRecommendedBy)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.txtRequestedBy)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDisApprove)
        Me.Controls.Add(Me.cmdApprove)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.gridMaterial)
        Me.Controls.Add(Me.txtRequestTo)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.chkDisapproved)
        Me.Controls.Add(Me.chkApproved)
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
        Me.Name = "frmRequestView"
        Me.Text = "Request Details"
        CType(Me.txtRequestTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDisapproved.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkApproved.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtApprovalRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadProjectsAllBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PROJECTS_ALL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTransNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridMaterial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repCharges, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecommendedBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRequestedBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtRequestTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkDisapproved As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkApproved As DevExpress.XtraEditors.CheckEdit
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
    Friend WithEvents gridMaterial As DevExpress.XtraGrid.GridControl
    Friend WithEvents AdvBandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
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
    Friend WithEvents colBUNITPRICE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colESTIMATEDAMOUNT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPURPOSE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colDATENEEDED As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colREQUEST As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colBUDGET_QUANTITY As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colQUANTITY_RECEIVED As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colONPO As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colINTRANSIT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colINVENTORYONHAND As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPERCENTAGE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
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
    Friend WithEvents cmdPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDisApprove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdApprove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtRecommendedBy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRequestedBy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SprLoadProjectsAllBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PROJECTS_ALL As ProjectMonitoringFinal.PROJECTS_ALL
    Friend WithEvents SprLoadProjectsAllTableAdapter As ProjectMonitoringFinal.PROJECTS_ALLTableAdapters.sprLoadProjectsAllTableAdapter
End Class
