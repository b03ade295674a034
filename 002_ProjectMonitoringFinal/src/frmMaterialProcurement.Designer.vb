<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMaterialProcurement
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
        Me.cmdLoadTasks = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cboProject = New DevExpress.XtraEditors.LookUpEdit()
        Me.SprLoadProjectsAllBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PROJECTS_ALL = New ProjectMonitoringFinal.PROJECTS_ALL()
        Me.SprLoadProjectsAllTableAdapter = New ProjectMonitoringFinal.PROJECTS_ALLTableAdapters.sprLoadProjectsAllTableAdapter()
        Me.txtFrom = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTo = New DevExpress.XtraEditors.DateEdit()
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        CType(Me.cboProject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadProjectsAllBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PROJECTS_ALL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdLoadTasks
        '
        Me.cmdLoadTasks.Location = New System.Drawing.Point(187, 37)
        Me.cmdLoadTasks.Name = "cmdLoadTasks"
        Me.cmdLoadTasks.Size = New System.Drawing.Size(89, 35)
        Me.cmdLoadTasks.TabIndex = 1
        Me.cmdLoadTasks.Text = "Load Tasks"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "Project"
        '
        'cboProject
        '
        Me.cboProject.Location = New System.Drawing.Point(63, 10)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboProject.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CONTRACTNAME", "Contract", 98, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Near])})
        Me.cboProject.Properties.DataSource = Me.SprLoadProjectsAllBindingSource
        Me.cboProject.Properties.DisplayMember = "CONTRACTNAME"
        Me.cboProject.Properties.DropDownRows = 8
        Me.cboProject.Properties.NullText = ""
        Me.cboProject.Properties.ValueMember = "INDEXER"
        Me.cboProject.Size = New System.Drawing.Size(213, 20)
        Me.cboProject.TabIndex = 4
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
        'txtFrom
        '
        Me.txtFrom.EditValue = Nothing
        Me.txtFrom.Location = New System.Drawing.Point(63, 34)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFrom.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtFrom.Size = New System.Drawing.Size(118, 20)
        Me.txtFrom.TabIndex = 5
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 38)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl2.TabIndex = 6
        Me.LabelControl2.Text = "From:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 62)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(16, 13)
        Me.LabelControl3.TabIndex = 8
        Me.LabelControl3.Text = "To:"
        '
        'txtTo
        '
        Me.txtTo.EditValue = Nothing
        Me.txtTo.Location = New System.Drawing.Point(63, 58)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTo.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtTo.Size = New System.Drawing.Size(118, 20)
        Me.txtTo.TabIndex = 7
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(-1, 84)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.ShowGroupTreeButton = False
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(785, 455)
        Me.CrystalReportViewer1.TabIndex = 9
        Me.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        '
        'frmMaterialProcurement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(783, 539)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtTo)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtFrom)
        Me.Controls.Add(Me.cboProject)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.cmdLoadTasks)
        Me.Name = "frmMaterialProcurement"
        Me.Text = "Material Procurement"
        CType(Me.cboProject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadProjectsAllBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PROJECTS_ALL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdLoadTasks As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboProject As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SprLoadProjectsAllBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PROJECTS_ALL As ProjectMonitoringFinal.PROJECTS_ALL
    Friend WithEvents SprLoadProjectsAllTableAdapter As ProjectMonitoringFinal.PROJECTS_ALLTableAdapters.sprLoadProjectsAllTableAdapter
    Friend WithEvents txtFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
