<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPercentagePerTask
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
        Me.cboProject = New DevExpress.XtraEditors.LookUpEdit()
        Me.SprLoadProjectsAllBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PROJECTS_ALL = New ProjectMonitoringFinal.PROJECTS_ALL()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SprLoadProjectsAllTableAdapter = New ProjectMonitoringFinal.PROJECTS_ALLTableAdapters.sprLoadProjectsAllTableAdapter()
        Me.TreeList1 = New DevExpress.XtraTreeList.TreeList()
        Me.colINDEXER = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colParentTaskID = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colTaskCode = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colTaskName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colTaskPercentage = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.repPercentage = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.cboSubcontractors = New DevExpress.XtraEditors.LookUpEdit()
        Me.TblVendorsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SUBCONTRACTORS = New ProjectMonitoringFinal.SUBCONTRACTORS()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TblVendorsTableAdapter = New ProjectMonitoringFinal.SUBCONTRACTORSTableAdapters.tblVendorsTableAdapter()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.cboProject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadProjectsAllBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PROJECTS_ALL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repPercentage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSubcontractors.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblVendorsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SUBCONTRACTORS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdLoad
        '
        Me.cmdLoad.Location = New System.Drawing.Point(280, 14)
        Me.cmdLoad.Name = "cmdLoad"
        Me.cmdLoad.Size = New System.Drawing.Size(85, 45)
        Me.cmdLoad.TabIndex = 14
        Me.cmdLoad.Text = "Load"
        '
        'cboProject
        '
        Me.cboProject.Location = New System.Drawing.Point(102, 15)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboProject.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CONTRACTNAME", "Contract", 98, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.cboProject.Properties.DataSource = Me.SprLoadProjectsAllBindingSource
        Me.cboProject.Properties.DisplayMember = "CONTRACTNAME"
        Me.cboProject.Properties.DropDownRows = 8
        Me.cboProject.Properties.NullText = ""
        Me.cboProject.Properties.ValueMember = "INDEXER"
        Me.cboProject.Size = New System.Drawing.Size(177, 20)
        Me.cboProject.TabIndex = 13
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
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(21, 18)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl1.TabIndex = 12
        Me.LabelControl1.Text = "Select Project"
        '
        'SprLoadProjectsAllTableAdapter
        '
        Me.SprLoadProjectsAllTableAdapter.ClearBeforeFill = True
        '
        'TreeList1
        '
        Me.TreeList1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TreeList1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colINDEXER, Me.colParentTaskID, Me.colTaskCode, Me.colTaskName, Me.colTaskPercentage})
        Me.TreeList1.KeyFieldName = "INDEXER"
        Me.TreeList1.Location = New System.Drawing.Point(21, 75)
        Me.TreeList1.Name = "TreeList1"
        Me.TreeList1.OptionsPrint.UsePrintStyles = True
        Me.TreeList1.OptionsView.AutoWidth = False
        Me.TreeList1.OptionsView.EnableAppearanceOddRow = True
        Me.TreeList1.OptionsView.ShowHorzLines = False
        Me.TreeList1.OptionsView.ShowRoot = False
        Me.TreeList1.OptionsView.ShowVertLines = False
        Me.TreeList1.ParentFieldName = "ParentTaskID"
        Me.TreeList1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repPercentage})
        Me.TreeList1.Size = New System.Drawing.Size(758, 420)
        Me.TreeList1.TabIndex = 15
        '
        'colINDEXER
        '
        Me.colINDEXER.Caption = "Indexer"
        Me.colINDEXER.FieldName = "INDEXER"
        Me.colINDEXER.Name = "colINDEXER"
        '
        'colParentTaskID
        '
        Me.colParentTaskID.Caption = "Parent Task"
        Me.colParentTaskID.FieldName = "ParentTaskID"
        Me.colParentTaskID.Name = "colParentTaskID"
        '
        'colTaskCode
        '
        Me.colTaskCode.Caption = "Task Code"
        Me.colTaskCode.FieldName = "TaskCode"
        Me.colTaskCode.Name = "colTaskCode"
        Me.colTaskCode.OptionsColumn.AllowEdit = False
        Me.colTaskCode.Visible = True
        Me.colTaskCode.VisibleIndex = 0
        Me.colTaskCode.Width = 87
        '
        'colTaskName
        '
        Me.colTaskName.Caption = "Task Name"
        Me.colTaskName.FieldName = "TaskName"
        Me.colTaskName.Name = "colTaskName"
        Me.colTaskName.OptionsColumn.AllowEdit = False
        Me.colTaskName.Visible = True
        Me.colTaskName.VisibleIndex = 1
        Me.colTaskName.Width = 180
        '
        'colTaskPercentage
        '
        Me.colTaskPercentage.Caption = "% Per Item"
        Me.colTaskPercentage.ColumnEdit = Me.repPercentage
        Me.colTaskPercentage.FieldName = "TaskPercentage"
        Me.colTaskPercentage.Name = "colTaskPercentage"
        Me.colTaskPercentage.Visible = True
        Me.colTaskPercentage.VisibleIndex = 2
        Me.colTaskPercentage.Width = 81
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
        'cboSubcontractors
        '
        Me.cboSubcontractors.Location = New System.Drawing.Point(102, 39)
        Me.cboSubcontractors.Name = "cboSubcontractors"
        Me.cboSubcontractors.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSubcontractors.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("VENDORNAME", "Vendor", 98, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.cboSubcontractors.Properties.DataSource = Me.TblVendorsBindingSource
        Me.cboSubcontractors.Properties.DisplayMember = "VENDORNAME"
        Me.cboSubcontractors.Properties.DropDownRows = 8
        Me.cboSubcontractors.Properties.NullText = ""
        Me.cboSubcontractors.Properties.ValueMember = "INDEXER"
        Me.cboSubcontractors.Size = New System.Drawing.Size(177, 20)
        Me.cboSubcontractors.TabIndex = 17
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
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(21, 42)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl2.TabIndex = 16
        Me.LabelControl2.Text = "Subcontractor"
        '
        'TblVendorsTableAdapter
        '
        Me.TblVendorsTableAdapter.ClearBeforeFill = True
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Location = New System.Drawing.Point(689, 504)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(95, 34)
        Me.cmdClose.TabIndex = 18
        Me.cmdClose.Text = "&Close"
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Location = New System.Drawing.Point(590, 504)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(95, 34)
        Me.cmdSave.TabIndex = 19
        Me.cmdSave.Text = "&Save"
        '
        'frmPercentagePerTask
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(791, 549)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cboSubcontractors)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.TreeList1)
        Me.Controls.Add(Me.cmdLoad)
        Me.Controls.Add(Me.cboProject)
        Me.Controls.Add(Me.LabelControl1)
        Me.Name = "frmPercentagePerTask"
        Me.Text = "% per Task"
        CType(Me.cboProject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadProjectsAllBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PROJECTS_ALL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repPercentage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSubcontractors.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblVendorsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SUBCONTRACTORS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdLoad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboProject As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SprLoadProjectsAllBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PROJECTS_ALL As ProjectMonitoringFinal.PROJECTS_ALL
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SprLoadProjectsAllTableAdapter As ProjectMonitoringFinal.PROJECTS_ALLTableAdapters.sprLoadProjectsAllTableAdapter
    Friend WithEvents TreeList1 As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colINDEXER As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colParentTaskID As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colTaskCode As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colTaskName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colTaskPercentage As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents repPercentage As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents cboSubcontractors As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SUBCONTRACTORS As ProjectMonitoringFinal.SUBCONTRACTORS
    Friend WithEvents TblVendorsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblVendorsTableAdapter As ProjectMonitoringFinal.SUBCONTRACTORSTableAdapters.tblVendorsTableAdapter
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSave As DevExpress.XtraEditors.SimpleButton
End Class
