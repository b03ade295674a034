' Loads the current company's project floor rows through a stored procedure into the shared
' DataTable that backs the grid, then writes the user's grid edits back to tblProjectFloors. Load
' must fill the table before Save runs, because Save reads the row states that the grid edits
' leave on that same table. Save sends inserts, then updates, then deletes, all in one
' transaction, and marks the rows unchanged only after the commit succeeds.
Imports System.Data.SqlClient
Public Class frmProjectFloors

    ''' <summary>
    ''' Shared between Load and Save; it stays Nothing if Load fails.
    ''' </summary>
    Dim tbl As DataTable
    Private Sub GridControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.Click

    End Sub

    Private Sub frmProjectCategories_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cn As New SqlConnection(My.Settings.DBCONN)
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Try
            cn.Open()
            da = New SqlDataAdapter("sprLoadProjectFloors", cn)
            da.SelectCommand.CommandType = CommandType.StoredProcedure
            da.SelectCommand.Parameters.AddWithValue("@BRANCH_INDEXER", oCURRENT_COMPANY)
            da.SelectCommand.Parameters.AddWithValue("@ACTIVE", False)
            da.Fill(ds, "floors")
            tbl = ds.Tables("floors")
            ' Binding to DefaultView makes grid edits land in tbl's rows, whose Added, Modified
            ' and Deleted states drive Save.
            Me.GridControl1.DataSource = tbl.DefaultView
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            cn.Close()
        End Try

    End Sub

    Private Sub GridView1_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        ' Guarded because the handle may not map to a DataRow.
        Dim row As DataRow = GridView1.GetDataRow(e.RowHandle)
        If Not IsNothing(row) Then
            ' The key is generated here, so the INSERT and any later UPDATE or DELETE all match on
            ' this same INDEXER.
            row("INDEXER") = Guid.NewGuid
            row("BRANCH_INDEXER") = oCURRENT_COMPANY
            row("FLOORS") = ""
            row("ACTIVE") = True
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim cn As New SqlConnection(My.Settings.DBCONN)
        Dim cmd As New SqlCommand
        Try
            cn.Open()
            cmd.Connection = cn
            cmd.Transaction = cn.BeginTransaction()
            ' Pushes a cell still being edited into its row; without this, the last typed value
            ' would be missed by GetChanges.
            GridView1.CloseEditor()
            GridView1.UpdateCurrentRow()
            ' GetChanges returns a copy holding only rows in that state, or Nothing when there are
            ' none, hence the checks.
            Dim dtAdded As DataTable = tbl.GetChanges(DataRowState.Added)
            If Not IsNothing(dtAdded) Then
                For Each r As DataRow In dtAdded.Rows
                    cmd.CommandText = "INSERT INTO tblProjectFloors(INDEXER,FLOORS,BRANCH_INDEXER,ACTIVE) " & _
                    "VALUES(@INDEXER,@FLOORS,@BRANCH_INDEXER,@ACTIVE)"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@INDEXER", r("INDEXER"))
                    cmd.Parameters.AddWithValue("@FLOORS", r("FLOORS"))
                    cmd.Parameters.AddWithValue("@BRANCH_INDEXER", r("BRANCH_INDEXER"))
                    cmd.Parameters.AddWithValue("@ACTIVE", r("ACTIVE"))
                    cmd.ExecuteNonQuery()
                Next
            End If

            Dim dtUpdated As DataTable = tbl.GetChanges(DataRowState.Modified)
            If Not IsNothing(dtUpdated) Then
                For Each r As DataRow In dtUpdated.Rows
                    ' BRANCH_INDEXER is not updated; only FLOORS and ACTIVE change.
                    cmd.CommandText = "UPDATE tblProjectFloors SET FLOORS=@FLOORS,ACTIVE=@ACTIVE " & _
                    " WHERE INDEXER =@INDEXER"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@INDEXER", r("INDEXER"))
                    cmd.Parameters.AddWithValue("@FLOORS", r("FLOORS"))
                    cmd.Parameters.AddWithValue("@ACTIVE", r("ACTIVE"))
                    cmd.ExecuteNonQuery()
                Next
            End If

            Dim dtDeleted As DataTable = tbl.GetChanges(DataRowState.Deleted)
            If Not IsNothing(dtDeleted) Then
                For Each r As DataRow In dtDeleted.Rows
                    cmd.CommandText = "DELETE FROM tblProjectFloors WHERE INDEXER =@INDEXER"
                    cmd.Parameters.Clear()
                    ' A deleted row has no current version, so its key must be read from the
                    ' original version.
                    cmd.Parameters.AddWithValue("@INDEXER", r("INDEXER", DataRowVersion.Original))
                    cmd.ExecuteNonQuery()
                Next
            End If
            cmd.Transaction.Commit()
            ' Done only after the commit, so after a failure the rows keep their states and can be
            ' saved again.
            tbl.AcceptChanges()
            MsgBox("Successfully saved", MsgBoxStyle.Information)
        Catch ex As Exception
            ' The connection check skips rollback once the transaction has already been committed
            ' or rolled back.
            If cmd.Transaction IsNot Nothing AndAlso cmd.Transaction.Connection IsNot Nothing Then cmd.Transaction.Rollback()
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            cn.Close()
        End Try

    End Sub
End Class
