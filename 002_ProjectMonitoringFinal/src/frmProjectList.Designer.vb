<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProjectList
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
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNew = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtCustomer = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLocation = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtContractName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.AdvBandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView()
        Me.colCONTRACTNAME = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCOMPANYNAME = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colDURATION = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colLOCATION = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colREMARKS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMBAMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMAAMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMATVARIANCE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colEBAMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colEAAMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colEQVARIANCE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colLBAMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colLAAMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colLVARIANCE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIBAMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIAAMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colIVARIANCE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colOBAMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colOAAMOUNT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colOVARIANCE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSupervisor = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdEditProject = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCloseProject = New DevExpress.XtraEditors.SimpleButton()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtCustomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContractName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Location = New System.Drawing.Point(952, 666)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(95, 36)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.Text = "&Close"
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNew.Location = New System.Drawing.Point(851, 666)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(95, 36)
        Me.cmdNew.TabIndex = 2
        Me.cmdNew.Text = "&New"
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRefresh.Location = New System.Drawing.Point(518, 666)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(105, 36)
        Me.cmdRefresh.TabIndex = 9
        Me.cmdRefresh.Text = "&Refresh"
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.txtCustomer)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.txtLocation)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.txtContractName)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 5)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1035, 94)
        Me.GroupControl1.TabIndex = 6
        Me.GroupControl1.Text = "Filter/Search"
        '
        'txtCustomer
        '
        Me.txtCustomer.Location = New System.Drawing.Point(653, 50)
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.Size = New System.Drawing.Size(194, 20)
        Me.txtCustomer.TabIndex = 5
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(597, 53)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "Customer:"
        '
        'txtLocation
        '
        Me.txtLocation.Location = New System.Drawing.Point(346, 50)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(216, 20)
        Me.txtLocation.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(296, 53)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Location:"
        '
        'txtContractName
        '
        Me.txtContractName.Location = New System.Drawing.Point(100, 50)
        Me.txtContractName.Name = "txtContractName"
        Me.txtContractName.Size = New System.Drawing.Size(138, 20)
        Me.txtContractName.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(18, 53)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Contract Name:"
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(12, 105)
        Me.GridControl1.MainView = Me.AdvBandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1035, 555)
        Me.GridControl1.TabIndex = 5
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView1, Me.GridView2})
        '
        'AdvBandedGridView1
        '
        Me.AdvBandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.GridBand2, Me.GridBand3, Me.GridBand4, Me.GridBand5, Me.GridBand6, Me.GridBand7})
        Me.AdvBandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colCONTRACTNAME, Me.colLOCATION, Me.colDURATION, Me.colREMARKS, Me.colCOMPANYNAME, Me.colSupervisor, Me.colMBAMOUNT, Me.colMAAMOUNT, Me.colMATVARIANCE, Me.colEBAMOUNT, Me.colEAAMOUNT, Me.colEQVARIANCE, Me.colLBAMOUNT, Me.colLAAMOUNT, Me.colLVARIANCE, Me.colIBAMOUNT, Me.colIAAMOUNT, Me.colIVARIANCE, Me.colOBAMOUNT, Me.colOAAMOUNT, Me.colOVARIANCE})
        Me.AdvBandedGridView1.GridControl = Me.GridControl1
        Me.AdvBandedGridView1.Name = "AdvBandedGridView1"
        Me.AdvBandedGridView1.OptionsBehavior.Editable = False
        Me.AdvBandedGridView1.OptionsView.EnableAppearanceOddRow = True
        Me.AdvBandedGridView1.OptionsView.ShowFooter = True
        Me.AdvBandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'colCONTRACTNAME
        '
        Me.colCONTRACTNAME.Caption = "Contract Name"
        Me.colCONTRACTNAME.FieldName = "CONTRACTNAME"
        Me.colCONTRACTNAME.Name = "colCONTRACTNAME"
        Me.colCONTRACTNAME.Visible = True
        Me.colCONTRACTNAME.Width = 189
        '
        'colCOMPANYNAME
        '
        Me.colCOMPANYNAME.Caption = "Client/Customer"
        Me.colCOMPANYNAME.FieldName = "COMPANYNAME"
        Me.colCOMPANYNAME.Name = "colCOMPANYNAME"
        Me.colCOMPANYNAME.Visible = True
        Me.colCOMPANYNAME.Width = 127
        '
        'colDURATION
        '
        Me.colDURATION.Caption = "Duration(Days)"
        Me.colDURATION.FieldName = "DURATION"
        Me.colDURATION.Name = "colDURATION"
        Me.colDURATION.Visible = True
        Me.colDURATION.Width = 95
        '
        'colLOCATION
        '
        Me.colLOCATION.Caption = "Location"
        Me.colLOCATION.FieldName = "LOCATION"
        Me.colLOCATION.Name = "colLOCATION"
        Me.colLOCATION.Visible = True
        Me.colLOCATION.Width = 158
        '
        'colREMARKS
        '
        Me.colREMARKS.Caption = "REMARKS"
        Me.colREMARKS.FieldName = "REMARKS"
        Me.colREMARKS.Name = "colREMARKS"
        Me.colREMARKS.RowIndex = 2
        Me.colREMARKS.Width = 85
        '
        'colMBAMOUNT
        '
        Me.colMBAMOUNT.Caption = "Budget"
        Me.colMBAMOUNT.DisplayFormat.FormatString = "c2"
        Me.colMBAMOUNT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMBAMOUNT.FieldName = "MBAMOUNT"
        Me.colMBAMOUNT.Name = "colMBAMOUNT"
        Me.colMBAMOUNT.OptionsColumn.ReadOnly = True
        Me.colMBAMOUNT.Visible = True
        Me.colMBAMOUNT.Width = 158
        '
        'colMAAMOUNT
        '
        Me.colMAAMOUNT.Caption = "Actual"
        Me.colMAAMOUNT.DisplayFormat.FormatString = "c2"
        Me.colMAAMOUNT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMAAMOUNT.FieldName = "MAAMOUNT"
        Me.colMAAMOUNT.Name = "colMAAMOUNT"
        Me.colMAAMOUNT.OptionsColumn.ReadOnly = True
        Me.colMAAMOUNT.Visible = True
        Me.colMAAMOUNT.Width = 158
        '
        'colMATVARIANCE
        '
        Me.colMATVARIANCE.Caption = "Variance"
        Me.colMATVARIANCE.DisplayFormat.FormatString = "c2"
        Me.colMATVARIANCE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMATVARIANCE.FieldName = "MATVARIANCE"
        Me.colMATVARIANCE.Name = "colMATVARIANCE"
        Me.colMATVARIANCE.OptionsColumn.ReadOnly = True
        Me.colMATVARIANCE.Visible = True
        Me.colMATVARIANCE.Width = 158
        '
        'colEBAMOUNT
        '
        Me.colEBAMOUNT.Caption = "Budget"
        Me.colEBAMOUNT.DisplayFormat.FormatString = "c2"
        Me.colEBAMOUNT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colEBAMOUNT.FieldName = "EBAMOUNT"
        Me.colEBAMOUNT.Name = "colEBAMOUNT"
        Me.colEBAMOUNT.OptionsColumn.ReadOnly = True
        Me.colEBAMOUNT.Visible = True
        Me.colEBAMOUNT.Width = 134
        '
        'colEAAMOUNT
        '
        Me.colEAAMOUNT.Caption = "Actual"
        Me.colEAAMOUNT.DisplayFormat.FormatString = "c2"
        Me.colEAAMOUNT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colEAAMOUNT.FieldName = "EAAMOUNT"
        Me.colEAAMOUNT.Name = "colEAAMOUNT"
        Me.colEAAMOUNT.OptionsColumn.ReadOnly = True
        Me.colEAAMOUNT.Visible = True
        Me.colEAAMOUNT.Width = 134
        '
        'colEQVARIANCE
        '
        Me.colEQVARIANCE.Caption = "Variance"
        Me.colEQVARIANCE.DisplayFormat.FormatString = "c2"
        Me.colEQVARIANCE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colEQVARIANCE.FieldName = "EQVARIANCE"
        Me.colEQVARIANCE.Name = "colEQVARIANCE"
        Me.colEQVARIANCE.OptionsColumn.ReadOnly = True
        Me.colEQVARIANCE.Visible = True
        Me.colEQVARIANCE.Width = 134
        '
        'colLBAMOUNT
        '
        Me.colLBAMOUNT.Caption = "Budget"
        Me.colLBAMOUNT.DisplayFormat.FormatString = "c2"
        Me.colLBAMOUNT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colLBAMOUNT.FieldName = "LBAMOUNT"
        Me.colLBAMOUNT.Name = "colLBAMOUNT"
        Me.colLBAMOUNT.OptionsColumn.ReadOnly = True
        Me.colLBAMOUNT.Visible = True
        Me.colLBAMOUNT.Width = 124
        '
        'colLAAMOUNT
        '
        Me.colLAAMOUNT.Caption = "Actual"
        Me.colLAAMOUNT.DisplayFormat.FormatString = "c2"
        Me.colLAAMOUNT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colLAAMOUNT.FieldName = "LAAMOUNT"
        Me.colLAAMOUNT.Name = "colLAAMOUNT"
        Me.colLAAMOUNT.OptionsColumn.ReadOnly = True
        Me.colLAAMOUNT.Visible = True
        Me.colLAAMOUNT.Width = 124
        '
        'colLVARIANCE
        '
        Me.colLVARIANCE.Caption = "Variance"
        Me.colLVARIANCE.DisplayFormat.FormatString = "c2"
        Me.colLVARIANCE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colLVARIANCE.FieldName = "LVARIANCE"
        Me.colLVARIANCE.Name = "colLVARIANCE"
        Me.colLVARIANCE.OptionsColumn.ReadOnly = True
        Me.colLVARIANCE.Visible = True
        Me.colLVARIANCE.Width = 124
        '
        'colIBAMOUNT
        '
        Me.colIBAMOUNT.Caption = "Budget"
        Me.colIBAMOUNT.DisplayFormat.FormatString = "c2"
        Me.colIBAMOUNT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colIBAMOUNT.FieldName = "IBAMOUNT"
        Me.colIBAMOUNT.Name = "colIBAMOUNT"
        Me.colIBAMOUNT.OptionsColumn.ReadOnly = True
        Me.colIBAMOUNT.Visible = True
        Me.colIBAMOUNT.Width = 120
        '
        'colIAAMOUNT
        '
        Me.colIAAMOUNT.Caption = "Actual"
        Me.colIAAMOUNT.DisplayFormat.FormatString = "c2"
        Me.colIAAMOUNT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colIAAMOUNT.FieldName = "IAAMOUNT"
        Me.colIAAMOUNT.Name = "colIAAMOUNT"
        Me.colIAAMOUNT.OptionsColumn.ReadOnly = True
        Me.colIAAMOUNT.RowIndex = 1
        Me.colIAAMOUNT.Visible = True
        Me.colIAAMOUNT.Width = 120
        '
        'colIVARIANCE
        '
        Me.colIVARIANCE.Caption = "Variance"
        Me.colIVARIANCE.DisplayFormat.FormatString = "c2"
        Me.colIVARIANCE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colIVARIANCE.FieldName = "IVARIANCE"
        Me.colIVARIANCE.Name = "colIVARIANCE"
        Me.colIVARIANCE.OptionsColumn.ReadOnly = True
        Me.colIVARIANCE.RowIndex = 2
        Me.colIVARIANCE.Visible = True
        Me.colIVARIANCE.Width = 120
        '
        'colOBAMOUNT
        '
        Me.colOBAMOUNT.Caption = "Budget"
        Me.colOBAMOUNT.DisplayFormat.FormatString = "c2"
        Me.colOBAMOUNT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOBAMOUNT.FieldName = "OBAMOUNT"
        Me.colOBAMOUNT.Name = "colOBAMOUNT"
        Me.colOBAMOUNT.OptionsColumn.ReadOnly = True
        Me.colOBAMOUNT.Visible = True
        Me.colOBAMOUNT.Width = 136
        '
        'colOAAMOUNT
        '
        Me.colOAAMOUNT.Caption = "Actual"
        Me.colOAAMOUNT.DisplayFormat.FormatString = "c2"
        Me.colOAAMOUNT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOAAMOUNT.FieldName = "OAAMOUNT"
        Me.colOAAMOUNT.Name = "colOAAMOUNT"
        Me.colOAAMOUNT.OptionsColumn.ReadOnly = True
        Me.colOAAMOUNT.Visible = True
        Me.colOAAMOUNT.Width = 136
        '
        'colOVARIANCE
        '
        Me.colOVARIANCE.Caption = "Variance"
        Me.colOVARIANCE.DisplayFormat.FormatString = "c2"
        Me.colOVARIANCE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOVARIANCE.FieldName = "OVARIANCE"
        Me.colOVARIANCE.Name = "colOVARIANCE"
        Me.colOVARIANCE.OptionsColumn.ReadOnly = True
        Me.colOVARIANCE.Visible = True
        Me.colOVARIANCE.Width = 136
        '
        'colSupervisor
        '
        Me.colSupervisor.AutoFillDown = True
        Me.colSupervisor.Caption = "Supervisor"
        Me.colSupervisor.FieldName = "Supervisor"
        Me.colSupervisor.Name = "colSupervisor"
        Me.colSupervisor.OptionsColumn.ReadOnly = True
        Me.colSupervisor.Visible = True
        Me.colSupervisor.Width = 111
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.Name = "GridView2"
        '
        'cmdEditProject
        '
        Me.cmdEditProject.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEditProject.Location = New System.Drawing.Point(740, 666)
        Me.cmdEditProject.Name = "cmdEditProject"
        Me.cmdEditProject.Size = New System.Drawing.Size(105, 36)
        Me.cmdEditProject.TabIndex = 10
        Me.cmdEditProject.Text = "&Edit Project"
        '
        'cmdCloseProject
        '
        Me.cmdCloseProject.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCloseProject.Location = New System.Drawing.Point(629, 666)
        Me.cmdCloseProject.Name = "cmdCloseProject"
        Me.cmdCloseProject.Size = New System.Drawing.Size(105, 36)
        Me.cmdCloseProject.TabIndex = 11
        Me.cmdCloseProject.Text = "Close &Project"
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "Project Info"
        Me.GridBand1.Columns.Add(Me.colCONTRACTNAME)
        Me.GridBand1.Columns.Add(Me.colCOMPANYNAME)
        Me.GridBand1.Columns.Add(Me.colDURATION)
        Me.GridBand1.Columns.Add(Me.colLOCATION)
        Me.GridBand1.Columns.Add(Me.colREMARKS)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 569
        '
        'GridBand2
        '
        Me.GridBand2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand2.Caption = "Materials"
        Me.GridBand2.Columns.Add(Me.colMBAMOUNT)
        Me.GridBand2.Columns.Add(Me.colMAAMOUNT)
        Me.GridBand2.Columns.Add(Me.colMATVARIANCE)
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.Width = 474
        '
        'GridBand3
        '
        Me.GridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand3.Caption = "Equipment"
        Me.GridBand3.Columns.Add(Me.colEBAMOUNT)
        Me.GridBand3.Columns.Add(Me.colEAAMOUNT)
        Me.GridBand3.Columns.Add(Me.colEQVARIANCE)
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.Width = 402
        '
        'GridBand4
        '
        Me.GridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand4.Caption = "Labor"
        Me.GridBand4.Columns.Add(Me.colLBAMOUNT)
        Me.GridBand4.Columns.Add(Me.colLAAMOUNT)
        Me.GridBand4.Columns.Add(Me.colLVARIANCE)
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.Width = 372
        '
        'GridBand5
        '
        Me.GridBand5.Caption = "Indirect"
        Me.GridBand5.Columns.Add(Me.colIBAMOUNT)
        Me.GridBand5.Columns.Add(Me.colIAAMOUNT)
        Me.GridBand5.Columns.Add(Me.colIVARIANCE)
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.Visible = False
        Me.GridBand5.Width = 120
        '
        'GridBand6
        '
        Me.GridBand6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand6.Caption = "Others"
        Me.GridBand6.Columns.Add(Me.colOBAMOUNT)
        Me.GridBand6.Columns.Add(Me.colOAAMOUNT)
        Me.GridBand6.Columns.Add(Me.colOVARIANCE)
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.Width = 408
        '
        'GridBand7
        '
        Me.GridBand7.Caption = "Supervisor/Incharge"
        Me.GridBand7.Columns.Add(Me.colSupervisor)
        Me.GridBand7.Name = "GridBand7"
        Me.GridBand7.Width = 111
        '
        'frmProjectList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1059, 714)
        Me.Controls.Add(Me.cmdCloseProject)
        Me.Controls.Add(Me.cmdEditProject)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdClose)
        Me.Name = "frmProjectList"
        Me.Text = "Project Lists"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtCustomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContractName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtCustomer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLocation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContractName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents AdvBandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents colCONTRACTNAME As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCOMPANYNAME As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colLOCATION As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colDURATION As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colREMARKS As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colMBAMOUNT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colMAAMOUNT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colMATVARIANCE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colEBAMOUNT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colEAAMOUNT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colEQVARIANCE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colLBAMOUNT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colLAAMOUNT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colLVARIANCE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colIBAMOUNT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colIAAMOUNT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colIVARIANCE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colOBAMOUNT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colOAAMOUNT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colOVARIANCE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSupervisor As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdEditProject As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCloseProject As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand6 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand7 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
End Class
