' A scheduler form backed by the tblMyCalendar data table. Each change of the scheduler's visible
' interval refills the table for the date navigator's selected range, as long as there are no
' unsaved edits, and then hooks the row handlers. Because the TableNewRow handler is hooked there,
' new rows only get their ID and USERID once that event has fired. The save button writes all
' pending changes through the table adapter.
Imports System.Data.SqlClient
Public Class frmMyCalendar
    ''' <summary>
    ''' Holds the ID given to the most recently created row and is overwritten on each new row.
    ''' </summary>
    Dim currGuid As Guid
    Private Sub SchedulerControl1_InitNewAppointment(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.AppointmentEventArgs) Handles SchedulerControl1.InitNewAppointment

    End Sub

    Private Sub frmMyCalendar_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub


    Private Sub frmMyCalendar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub da_RowUpdated(ByVal sender As Object, ByVal e As SqlClient.SqlRowUpdatedEventArgs)

    End Sub


    Private Sub tblCal_RowChanged(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs)

    End Sub

    Private Sub tblCal_RowChanging(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs)

    End Sub

    Private Sub tblCal_TableNewRow(ByVal sender As Object, ByVal e As System.Data.DataTableNewRowEventArgs)
        ' Runs for each row created in tblMyCalendar, so every appointment gets its key and owner
        ' before it reaches the adapter's insert.
        currGuid = System.Guid.NewGuid()
        e.Row("ID") = currGuid
        e.Row("USERID") = CURRENT_USER
    End Sub

    Private Sub TblMyCalendarBindingSource_AddingNew(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles TblMyCalendarBindingSource.AddingNew

    End Sub

    Private Sub DateNavigator1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateNavigator1.Click

    End Sub

    Private Sub DateNavigator1_EditDateModified(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateNavigator1.EditDateModified

    End Sub

    Private Sub DateNavigator1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateNavigator1.VisibleChanged

    End Sub

    Private Sub sched_RowUpdated(ByVal sender As Object, ByVal e As SqlClient.SqlRowUpdatedEventArgs)

    End Sub

    Private Sub SchedulerControl1_VisibleIntervalChanged(sender As Object, e As EventArgs) Handles SchedulerControl1.VisibleIntervalChanged
        ' ClearBeforeFill is set in the designer, so every change of visible range empties the
        ' table and reloads only the navigator's selected dates. The reload is skipped while there
        ' are edits not yet saved, so they are kept.
        ' The dates are passed as text in the current culture's format.
        If Me.MYCALENDAR_DATA.tblMyCalendar.GetChanges() Is Nothing Then
            Me.TblMyCalendarTableAdapter.Fill(Me.MYCALENDAR_DATA.tblMyCalendar, CStr(Me.DateNavigator1.SelectionStart), CStr(Me.DateNavigator1.SelectionEnd))
        End If
        ' This event fires on every range change, so removing before adding keeps exactly one
        ' subscription; without the RemoveHandler each change would add another copy and the
        ' handler would run several times per new row.
        RemoveHandler Me.TblMyCalendarTableAdapter.Adapter.RowUpdated, AddressOf sched_RowUpdated
        AddHandler Me.TblMyCalendarTableAdapter.Adapter.RowUpdated, AddressOf sched_RowUpdated
        RemoveHandler Me.MYCALENDAR_DATA.tblMyCalendar.TableNewRow, AddressOf tblCal_TableNewRow
        AddHandler Me.MYCALENDAR_DATA.tblMyCalendar.TableNewRow, AddressOf tblCal_TableNewRow

    End Sub

    Private Sub SchedulerStorage1_AppointmentInserting(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectCancelEventArgs) Handles SchedulerStorage1.AppointmentInserting

    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Sends the table's inserted, modified and deleted rows to the database, after which
        ' GetChanges is Nothing again and the next range change reloads. If Update throws, the sub
        ' exits before the message.
        Me.TblMyCalendarTableAdapter.Update(Me.MYCALENDAR_DATA.tblMyCalendar)
        MsgBox("Successfully saved", vbInformation)
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
