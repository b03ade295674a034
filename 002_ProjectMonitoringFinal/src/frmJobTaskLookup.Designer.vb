<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJobTaskLookup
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
        Me.UltraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.SprLoadProjectsAllBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PROJECTS_ALL = New ProjectMonitoringFinal.PROJECTS_ALL()
        Me.SprLoadProjectsAllTableAdapter = New ProjectMonitoringFinal.PROJECTS_ALLTableAdapters.sprLoadProjectsAllTableAdapter()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.UltraGanttViewPrintDocument1 = New Infragistics.Win.UltraWinGanttView.UltraGanttViewPrintDocument(Me.components)
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.TreeList1 = New DevExpress.XtraTreeList.TreeList()
        Me.colROWNUM = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colTaskName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colTaskStartTime = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colTaskEndTime = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSELECTED = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        CType(Me.SprLoadProjectsAllBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PROJECTS_ALL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraCalendarInfo1
        '
        Me.UltraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = Me
        Me.UltraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
        '
        'UltraCalendarLook1
        '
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
        Me.cmdClose.Location = New System.Drawing.Point(812, 602)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(98, 35)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "Close"
        '
        'cmdSelect
        '
        Me.cmdSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSelect.Location = New System.Drawing.Point(676, 602)
        Me.cmdSelect.Name = "cmdSelect"
        Me.cmdSelect.Size = New System.Drawing.Size(130, 35)
        Me.cmdSelect.TabIndex = 4
        Me.cmdSelect.Text = "&Add Selected Tasks"
        '
        'UltraGanttViewPrintDocument1
        '
        Me.UltraGanttViewPrintDocument1.DocumentName = "GanttView Print"
        Me.UltraGanttViewPrintDocument1.ExpandAllTasks = True
        '
        'UltraPrintPreviewDialog1
        '
        Me.UltraPrintPreviewDialog1.Document = Me.UltraGanttViewPrintDocument1
        Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        '
        'TreeList1
        '
        Me.TreeList1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TreeList1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colROWNUM, Me.colTaskName, Me.colTaskStartTime, Me.colTaskEndTime, Me.colSELECTED})
        Me.TreeList1.KeyFieldName = "INDEXER"
        Me.TreeList1.Location = New System.Drawing.Point(23, 3)
        Me.TreeList1.Name = "TreeList1"
        Me.TreeList1.OptionsPrint.UsePrintStyles = True
        Me.TreeList1.OptionsView.AutoWidth = False
        Me.TreeList1.OptionsView.EnableAppearanceOddRow = True
        Me.TreeList1.OptionsView.ShowHorzLines = False
        Me.TreeList1.OptionsView.ShowIndentAsRowStyle = True
        Me.TreeList1.OptionsView.ShowIndicator = False
        Me.TreeList1.OptionsView.ShowRoot = False
        Me.TreeList1.OptionsView.ShowVertLines = False
        Me.TreeList1.ParentFieldName = "ParentTaskID"
        Me.TreeList1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.TreeList1.Size = New System.Drawing.Size(887, 593)
        Me.TreeList1.TabIndex = 10
        '
        'colROWNUM
        '
        Me.colROWNUM.AppearanceCell.Options.UseTextOptions = True
        Me.colROWNUM.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colROWNUM.Caption = "Seq No."
        Me.colROWNUM.FieldName = "ROWNUM"
        Me.colROWNUM.Format.FormatString = "00000000"
        Me.colROWNUM.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colROWNUM.Name = "colROWNUM"
        Me.colROWNUM.OptionsColumn.AllowEdit = False
        Me.colROWNUM.Visible = True
        Me.colROWNUM.VisibleIndex = 0
        Me.colROWNUM.Width = 111
        '
        'colTaskName
        '
        Me.colTaskName.Caption = "TaskName"
        Me.colTaskName.FieldName = "TaskName"
        Me.colTaskName.Name = "colTaskName"
        Me.colTaskName.OptionsColumn.AllowEdit = False
        Me.colTaskName.Visible = True
        Me.colTaskName.VisibleIndex = 1
        Me.colTaskName.Width = 269
        '
        'colTaskStartTime
        '
        Me.colTaskStartTime.Caption = "Start"
        Me.colTaskStartTime.FieldName = "TaskStartTime"
        Me.colTaskStartTime.Format.FormatString = "d"
        Me.colTaskStartTime.Format.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colTaskStartTime.Name = "colTaskStartTime"
        Me.colTaskStartTime.OptionsColumn.AllowEdit = False
        Me.colTaskStartTime.Visible = True
        Me.colTaskStartTime.VisibleIndex = 2
        Me.colTaskStartTime.Width = 110
        '
        'colTaskEndTime
        '
        Me.colTaskEndTime.Caption = "End"
        Me.colTaskEndTime.FieldName = "TaskEndTime"
        Me.colTaskEndTime.Name = "colTaskEndTime"
        Me.colTaskEndTime.OptionsColumn.AllowEdit = False
        Me.colTaskEndTime.Visible = True
        Me.colTaskEndTime.VisibleIndex = 3
        Me.colTaskEndTime.Width = 128
        '
        'colSELECTED
        '
        Me.colSELECTED.Caption = "Select"
        Me.colSELECTED.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colSELECTED.FieldName = "SELECTED"
        Me.colSELECTED.Name = "colSELECTED"
        Me.colSELECTED.Visible = True
        Me.colSELECTED.VisibleIndex = 4
        Me.colSELECTED.Width = 47
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'frmJobTaskLookup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(914, 644)
        Me.Controls.Add(Me.TreeList1)
        Me.Controls.Add(Me.cmdSelect)
        Me.Controls.Add(Me.cmdClose)
        Me.Name = "frmJobTaskLookup"
        Me.Text = "Task Lookup"
        CType(Me.SprLoadProjectsAllBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PROJECTS_ALL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarLook1 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents SprLoadProjectsAllBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PROJECTS_ALL As ProjectMonitoringFinal.PROJECTS_ALL
    Friend WithEvents SprLoadProjectsAllTableAdapter As ProjectMonitoringFinal.PROJECTS_ALLTableAdapters.sprLoadProjectsAllTableAdapter
    Friend WithEvents cmdSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UltraGanttViewPrintDocument1 As Infragistics.Win.UltraWinGanttView.UltraGanttViewPrintDocument
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents TreeList1 As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colROWNUM As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colTaskName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colTaskStartTime As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colTaskEndTime As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colSELECTED As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
End Class
