<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJobMaster
    Inherits System.Windows.Forms.Form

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
        Me.UltraGanttViewPrintDocument1 = New Infragistics.Win.UltraWinGanttView.UltraGanttViewPrintDocument(Me.components)
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.cmdLoad1 = New System.Windows.Forms.Button()
        Me.cmdClose1 = New System.Windows.Forms.Button()
        CType(Me.UltraGanttView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGanttView1
        '
        Me.UltraGanttView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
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
        Me.UltraGanttView1.GridSettings.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.ColumnChooserButton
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
        'cmdLoad1
        '
        Me.cmdLoad1.Location = New System.Drawing.Point(3, 2)
        Me.cmdLoad1.Name = "cmdLoad1"
        Me.cmdLoad1.Size = New System.Drawing.Size(90, 33)
        Me.cmdLoad1.TabIndex = 13
        Me.cmdLoad1.Text = "Load"
        Me.cmdLoad1.UseVisualStyleBackColor = True
        '
        'cmdClose1
        '
        Me.cmdClose1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose1.Location = New System.Drawing.Point(1035, 602)
        Me.cmdClose1.Name = "cmdClose1"
        Me.cmdClose1.Size = New System.Drawing.Size(109, 32)
        Me.cmdClose1.TabIndex = 14
        Me.cmdClose1.Text = "Close"
        Me.cmdClose1.UseVisualStyleBackColor = True
        '
        'frmJobMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1148, 644)
        Me.Controls.Add(Me.cmdClose1)
        Me.Controls.Add(Me.cmdLoad1)
        Me.Controls.Add(Me.UltraGanttView1)
        Me.Name = "frmJobMaster"
        Me.Text = "Tasks"
        CType(Me.UltraGanttView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGanttView1 As Infragistics.Win.UltraWinGanttView.UltraGanttView
    Friend WithEvents UltraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarLook1 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents UltraGanttViewPrintDocument1 As Infragistics.Win.UltraWinGanttView.UltraGanttViewPrintDocument
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents cmdLoad1 As System.Windows.Forms.Button
    Friend WithEvents cmdClose1 As System.Windows.Forms.Button
End Class
