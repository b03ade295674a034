<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMyCalendar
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
        Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Me.SchedulerControl1 = New DevExpress.XtraScheduler.SchedulerControl()
        Me.SchedulerStorage1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.DateNavigator1 = New DevExpress.XtraScheduler.DateNavigator()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.TblMyCalendarBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MYCALENDAR_DATA = New ProjectMonitoringFinal.MYCALENDAR_DATA()
        Me.TblMyCalendarTableAdapter = New ProjectMonitoringFinal.MYCALENDAR_DATATableAdapters.tblMyCalendarTableAdapter()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblMyCalendarBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MYCALENDAR_DATA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SchedulerControl1
        '
        Me.SchedulerControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SchedulerControl1.Location = New System.Drawing.Point(0, 1)
        Me.SchedulerControl1.Name = "SchedulerControl1"
        Me.SchedulerControl1.Size = New System.Drawing.Size(738, 643)
        Me.SchedulerControl1.Start = New Date(2012, 12, 28, 0, 0, 0, 0)
        Me.SchedulerControl1.Storage = Me.SchedulerStorage1
        Me.SchedulerControl1.TabIndex = 0
        Me.SchedulerControl1.Text = "SchedulerControl1"
        Me.SchedulerControl1.Views.DayView.DayCount = 6
        Me.SchedulerControl1.Views.DayView.TimeRulers.Add(TimeRuler1)
        Me.SchedulerControl1.Views.WorkWeekView.TimeRulers.Add(TimeRuler2)
        '
        'SchedulerStorage1
        '
        Me.SchedulerStorage1.Appointments.DataSource = Me.TblMyCalendarBindingSource
        Me.SchedulerStorage1.Appointments.Mappings.AllDay = "ALLDAY"
        Me.SchedulerStorage1.Appointments.Mappings.Description = "DESCRIPTION"
        Me.SchedulerStorage1.Appointments.Mappings.End = "ENDTIME"
        Me.SchedulerStorage1.Appointments.Mappings.Label = "LABEL"
        Me.SchedulerStorage1.Appointments.Mappings.Location = "LOCATION"
        Me.SchedulerStorage1.Appointments.Mappings.RecurrenceInfo = "RECURRENCEINFO"
        Me.SchedulerStorage1.Appointments.Mappings.ReminderInfo = "REMINDERINFO"
        Me.SchedulerStorage1.Appointments.Mappings.Start = "STARTTIME"
        Me.SchedulerStorage1.Appointments.Mappings.Status = "STATUS"
        Me.SchedulerStorage1.Appointments.Mappings.Subject = "SUBJECT"
        Me.SchedulerStorage1.Appointments.Mappings.Type = "EVENTTYPE"
        '
        'DateNavigator1
        '
        Me.DateNavigator1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateNavigator1.HotDate = Nothing
        Me.DateNavigator1.Location = New System.Drawing.Point(737, 1)
        Me.DateNavigator1.Name = "DateNavigator1"
        Me.DateNavigator1.SchedulerControl = Me.SchedulerControl1
        Me.DateNavigator1.Size = New System.Drawing.Size(179, 684)
        Me.DateNavigator1.TabIndex = 1
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Location = New System.Drawing.Point(511, 650)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(108, 33)
        Me.cmdSave.TabIndex = 2
        Me.cmdSave.Text = "&Save"
        '
        'TblMyCalendarBindingSource
        '
        Me.TblMyCalendarBindingSource.DataMember = "tblMyCalendar"
        Me.TblMyCalendarBindingSource.DataSource = Me.MYCALENDAR_DATA
        '
        'MYCALENDAR_DATA
        '
        Me.MYCALENDAR_DATA.DataSetName = "MYCALENDAR_DATA"
        Me.MYCALENDAR_DATA.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TblMyCalendarTableAdapter
        '
        Me.TblMyCalendarTableAdapter.ClearBeforeFill = True
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Location = New System.Drawing.Point(623, 650)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(108, 33)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "&Close"
        '
        'frmMyCalendar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(914, 686)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.DateNavigator1)
        Me.Controls.Add(Me.SchedulerControl1)
        Me.Name = "frmMyCalendar"
        Me.Text = "My Calendar"
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblMyCalendarBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MYCALENDAR_DATA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SchedulerControl1 As DevExpress.XtraScheduler.SchedulerControl
    Friend WithEvents SchedulerStorage1 As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents DateNavigator1 As DevExpress.XtraScheduler.DateNavigator
    Friend WithEvents TblMyCalendarBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MYCALENDAR_DATA As ProjectMonitoringFinal.MYCALENDAR_DATA
    Friend WithEvents TblMyCalendarTableAdapter As ProjectMonitoringFinal.MYCALENDAR_DATATableAdapters.tblMyCalendarTableAdapter
    Friend WithEvents cmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
End Class
