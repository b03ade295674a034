<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJobMaster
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
        Me.UltraGanttView1 = New Infragistics.Win.UltraWinGanttView.UltraGanttView()
        Me.UltraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cboProject = New DevExpress.XtraEditors.LookUpEdit()
        Me.SprLoadProjectsAllBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PROJECTS_ALL = New ProjectMonitoringFinal.PROJECTS_ALL()
        Me.SprLoadProjectsAllTableAdapter = New ProjectMonitoringFinal.PROJECTS_ALLTableAdapters.sprLoadProjectsAllTableAdapter()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNew = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.UltraGanttViewPrintDocument1 = New Infragistics.Win.UltraWinGanttView.UltraGanttViewPrintDocument(Me.components)
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.cmdSaveTemplate = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdLoadTemplate = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOptions = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdLoad = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.UltraGanttView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprLoadProjectsAllBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PROJECTS_ALL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGanttView1
        '
        Me.UltraGanttView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.UltraGanttView1.GridSettings.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.UltraGanttView1.Location = New System.Drawing.Point(3, 38)
        Me.UltraGanttView1.Name = "UltraGanttView1"
        Me.UltraGanttView1.Size = New System.Drawing.Size(1141, 558)
        Me.UltraGanttView1.TabIndex = 0
        Me.UltraGanttView1.Text = "UltraGanttView1"
        Me.UltraGanttView1.VerticalSplitterMinimumResizeWidth = 10
        '
        'UltraCalendarInfo1
        '
        Me.UltraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = Me
        Me.UltraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Select Project"
        '
        'cboProject
        '
        Me.cboProject.Location = New System.Drawing.Point(93, 12)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboProject.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CONTRACTNAME", "Contract", 98, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.cboProject.Properties.DataSource = Me.SprLoadProjectsAllBindingSource
        Me.cboProject.Properties.DisplayMember = "CONTRACTNAME"
        Me.cboProject.Properties.DropDownRows = 8
        Me.cboProject.Properties.NullText = ""
        Me.cboProject.Properties.ValueMember = "INDEXER"
        Me.cboProject.Size = New System.Drawing.Size(177, 20)
        Me.cboProject.TabIndex = 2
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
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Location = New System.Drawing.Point(1046, 602)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(98, 35)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "Close"
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Location = New System.Drawing.Point(942, 602)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(98, 35)
        Me.cmdSave.TabIndex = 4
        Me.cmdSave.Text = "&Save"
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Location = New System.Drawing.Point(838, 602)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(98, 35)
        Me.cmdDelete.TabIndex = 5
        Me.cmdDelete.Text = "&Delete"
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNew.Location = New System.Drawing.Point(734, 602)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(98, 35)
        Me.cmdNew.TabIndex = 6
        Me.cmdNew.Text = "&New"
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(630, 602)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(98, 35)
        Me.cmdPrint.TabIndex = 7
        Me.cmdPrint.Text = "&Print"
        '
        'UltraGanttViewPrintDocument1
        '
        Me.UltraGanttViewPrintDocument1.DocumentName = "GanttView Print"
        Me.UltraGanttViewPrintDocument1.ExpandAllTasks = True
        Me.UltraGanttViewPrintDocument1.GanttView = Me.UltraGanttView1
        '
        'UltraPrintPreviewDialog1
        '
        Me.UltraPrintPreviewDialog1.Document = Me.UltraGanttViewPrintDocument1
        Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        '
        'cmdSaveTemplate
        '
        Me.cmdSaveTemplate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSaveTemplate.Location = New System.Drawing.Point(513, 602)
        Me.cmdSaveTemplate.Name = "cmdSaveTemplate"
        Me.cmdSaveTemplate.Size = New System.Drawing.Size(111, 35)
        Me.cmdSaveTemplate.TabIndex = 8
        Me.cmdSaveTemplate.Text = "Save As &Template"
        '
        'cmdLoadTemplate
        '
        Me.cmdLoadTemplate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLoadTemplate.Location = New System.Drawing.Point(396, 602)
        Me.cmdLoadTemplate.Name = "cmdLoadTemplate"
        Me.cmdLoadTemplate.Size = New System.Drawing.Size(111, 35)
        Me.cmdLoadTemplate.TabIndex = 9
        Me.cmdLoadTemplate.Text = "&Load Template"
        '
        'cmdOptions
        '
        Me.cmdOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOptions.Location = New System.Drawing.Point(292, 602)
        Me.cmdOptions.Name = "cmdOptions"
        Me.cmdOptions.Size = New System.Drawing.Size(98, 35)
        Me.cmdOptions.TabIndex = 10
        Me.cmdOptions.Text = "&Options"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Location = New System.Drawing.Point(188, 602)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(98, 35)
        Me.SimpleButton1.TabIndex = 11
        Me.SimpleButton1.Text = "&Options"
        '
        'cmdLoad
        '
        Me.cmdLoad.Location = New System.Drawing.Point(273, 6)
        Me.cmdLoad.Name = "cmdLoad"
        Me.cmdLoad.Size = New System.Drawing.Size(106, 29)
        Me.cmdLoad.TabIndex = 12
        Me.cmdLoad.Text = "&Load"
        '
        'frmJobMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1148, 644)
        Me.Controls.Add(Me.cmdLoad)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.cmdOptions)
        Me.Controls.Add(Me.cmdLoadTemplate)
        Me.Controls.Add(Me.cmdSaveTemplate)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cboProject)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.UltraGanttView1)
        Me.Name = "frmJobMaster"
        Me.Text = "POW"
        CType(Me.UltraGanttView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprLoadProjectsAllBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PROJECTS_ALL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraGanttView1 As Infragistics.Win.UltraWinGanttView.UltraGanttView
    Friend WithEvents UltraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarLook1 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboProject As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SprLoadProjectsAllBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PROJECTS_ALL As ProjectMonitoringFinal.PROJECTS_ALL
    Friend WithEvents SprLoadProjectsAllTableAdapter As ProjectMonitoringFinal.PROJECTS_ALLTableAdapters.sprLoadProjectsAllTableAdapter
    Friend WithEvents cmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UltraGanttViewPrintDocument1 As Infragistics.Win.UltraWinGanttView.UltraGanttViewPrintDocument
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents cmdLoadTemplate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSaveTemplate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOptions As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdLoad As DevExpress.XtraEditors.SimpleButton
End Class
