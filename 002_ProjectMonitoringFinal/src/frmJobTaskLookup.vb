' Loads a project's tasks for a date window from a stored procedure into a tree list, lets the
' user tick tasks, and writes the ticked ones to tblProjectItemProcurementItems for the current
' user. Callers set oPROJECT_INDEXER, dStart and dEnd before the form loads, because Load passes
' them as the procedure's parameters. Saving clears the user's earlier rows and then inserts one
' row per ticked task, so the table holds only the latest selection.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.Common
Public Class frmJobTaskLookup
    'INPUT VARIABLES
    Dim dsMaster As New DataSet
    Public oPROJECT_INDEXER As Object = "B43004D9-C33C-4E99-840B-8D1136622042"
    'OUTPUT VARIABLES
    Public dStart As DateTime
    Public dEnd As DateTime

    Private Sub frmJobMaster_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load




        Dim cn As New SqlConnection(My.Settings.DBCONN)
        Dim da As SqlDataAdapter
        Dim ds As New DataSet

        Try
            cn.Open()
            da = New SqlDataAdapter("sprLoadProjectTasksMini", cn)
            da.SelectCommand.CommandType = CommandType.StoredProcedure
            da.SelectCommand.Parameters.AddWithValue("@PROJECT_INDEXER", Me.oPROJECT_INDEXER)
            da.SelectCommand.Parameters.AddWithValue("@FROM", Me.dStart)
            da.SelectCommand.Parameters.AddWithValue("@TO", Me.dEnd)
            da.Fill(ds, "task")
            ' Made writable so the tree list's check boxes can store ticks in SELECTED, which the
            ' save handler reads back.
            ds.Tables("task").Columns("SELECTED").ReadOnly = False
            TreeList1.DataSource = ds.Tables("task")
            TreeList1.ExpandAll()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            cn.Close()
        End Try


    End Sub

    Private Sub cmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSelect.Click
        Dim cn As New SqlConnection(My.Settings.DBCONN)
        Dim cm As New SqlCommand
        ' This is the same table the tree edits, so ticks made in the grid are seen here; it is
        ' Nothing if Load failed before binding.
        Dim dt As DataTable = TreeList1.DataSource
        Try
            cn.Open()
            cm.Connection = cn

            ''FIRST DELETE outside transaction
            cm.CommandText = "DELETE FROM  tblProjectItemProcurementItems WHERE USER_INDEXER=@USER"
            cm.Parameters.AddWithValue("@USER", CURRENT_USER.ToString)
            cm.ExecuteNonQuery()

            If Not IsNothing(dt) Then
                ' Every ticked row is saved, whether it was ticked at load or since; unticked
                ' rows are skipped.
                For Each row As DataRow In dt.Rows
                    ' A DBNull SELECTED counts as unticked.
                    If IsDBNull(row("SELECTED")) OrElse Not CBool(row("SELECTED")) Then Continue For
                    ' Cleared on each pass, or the @USER added for the delete and the previous
                    ' @TASK would clash with the new parameters.
                    cm.Parameters.Clear()
                    cm.CommandText = "INSERT INTO tblProjectItemProcurementItems (INDEXER,USER_INDEXER,TASK_INDEXER) " & _
                                    "VALUES(NEWID(),@USER,@TASK)"
                    cm.Parameters.AddWithValue("@USER", CURRENT_USER)
                    cm.Parameters.AddWithValue("@TASK", row("INDEXER"))
                    cm.ExecuteNonQuery()
                Next
            End If
            ' Reached only when every statement succeeded; on any error a message shows and the
            ' form stays open.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub cmdLoad_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub TreeList1_FocusedNodeChanged(sender As System.Object, e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles TreeList1.FocusedNodeChanged
    End Sub

    Private Sub TreeList1_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TreeList1.ShowingEditor
        'Cancel the editor for parent nodes.
        If (TreeList1.FocusedNode.HasChildren) Then e.Cancel = True
    End Sub
End Class
