' Keeps the current branch's room list editable in a grid and writes the edits back to
' tblProjectRooms. Loading fills the form-level table from a stored procedure and binds the grid
' to it, so grid edits are tracked as row states in that table. Saving sends the added, modified
' and deleted rows in one transaction, which needs a successful load first.
Imports System.Data.SqlClient
Public Class frmProjectRooms

    Private Sub GridControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.Click

    End Sub
    ''' <summary>
    ''' Holds the loaded rooms and their pending row states for both load and save; it stays Nothing
    ''' if loading fails.
    ''' </summary>
    Dim tbl As DataTable
    Private Sub frmProjectCategories_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cn As SqlConnection = New SqlConnection(My.Settings.DBCONN)
        Dim dta As SqlDataAdapter
        Dim dts As DataSet = New DataSet

        Try
            cn.Open()

            dta = New SqlDataAdapter("sprLoadProjectRoom", cn)
            dta.SelectCommand.CommandType = CommandType.StoredProcedure
            dta.SelectCommand.Parameters.AddWithValue("@BRANCH_INDEXER", oCURRENT_COMPANY)
            dta.SelectCommand.Parameters.AddWithValue("@ACTIVE", False)
            dta.Fill(dts, "rooms")
            tbl = dts.Tables("rooms")
            ' Binding the DefaultView ties the grid to tbl, so grid edits show up in tbl's
            ' GetChanges.
            GridControl1.DataSource = tbl.DefaultView
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub GridView1_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        ' GetDataRow can return Nothing, so the defaults are set only when a data row exists.
        Dim row As DataRow = GridView1.GetDataRow(e.RowHandle)
        If Not IsNothing(row) Then
            ' Each new row gets a fresh GUID key at once, so the later insert, update or delete
            ' can match it by INDEXER.
            row.Item("INDEXER") = Guid.NewGuid
            row.Item("BRANCH_INDEXER") = oCURRENT_COMPANY
            row.Item("ROOM") = ""
            row.Item("ACTIVE") = True
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim cn As SqlConnection = New SqlConnection(My.Settings.DBCONN)
        Dim cmd As SqlCommand
        cmd = New SqlCommand
        Dim trans As SqlTransaction = Nothing

        Try
            cn.Open()
            cmd.Connection = cn
            trans = cn.BeginTransaction()
            cmd.Transaction = trans
            ' Ending the active edit first pushes a value still being typed into tbl; otherwise
            ' GetChanges would miss it.
            GridView1.CloseEditor()
            GridView1.UpdateCurrentRow()
            ' GetChanges returns Nothing when no row has that state, hence the check before each
            ' loop.
            Dim newTable As DataTable = tbl.GetChanges(DataRowState.Added)
            If Not IsNothing(newTable) Then
                For Each row As DataRow In newTable.Rows
                    cmd.CommandText = "INSERT INTO tblProjectRooms(INDEXER,ROOM,BRANCH_INDEXER,ACTIVE) VALUES(@INDEXER,@ROOM,@BRANCH_INDEXER,@ACTIVE)"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@INDEXER", row.Item("INDEXER"))
                    cmd.Parameters.AddWithValue("@ROOM", row.Item("ROOM"))
                    cmd.Parameters.AddWithValue("@BRANCH_INDEXER", row.Item("BRANCH_INDEXER"))
                    cmd.Parameters.AddWithValue("@ACTIVE", row.Item("ACTIVE"))
                    cmd.ExecuteNonQuery()
                Next
            End If

            Dim newRow As DataTable = tbl.GetChanges(DataRowState.Modified)
            If Not IsNothing(newRow) Then
                For Each row As DataRow In newRow.Rows
                    ' Only ROOM and ACTIVE are written back; a stored row keeps its branch.
                    cmd.CommandText = "UPDATE tblProjectRooms SET ROOM=@ROOM,ACTIVE=@ACTIVE  WHERE INDEXER =@INDEXER"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@INDEXER", row.Item("INDEXER"))
                    cmd.Parameters.AddWithValue("@ROOM", row.Item("ROOM"))
                    cmd.Parameters.AddWithValue("@ACTIVE", row.Item("ACTIVE"))
                    cmd.ExecuteNonQuery()
                Next
            End If

            Dim delTable As DataTable = tbl.GetChanges(DataRowState.Deleted)
            If Not IsNothing(delTable) Then
                For Each row As DataRow In delTable.Rows
                    cmd.CommandText = "DELETE FROM tblProjectRooms WHERE INDEXER =@INDEXER"
                    cmd.Parameters.Clear()
                    ' A deleted row's current values can't be read, so its key comes from the
                    ' Original version.
                    cmd.Parameters.AddWithValue("@INDEXER", row.Item("INDEXER", DataRowVersion.Original))
                    cmd.ExecuteNonQuery()
                Next
            End If
            ' This runs only after every insert, update and delete succeeded. If any statement
            ' fails, the transaction is rolled back and all rows stay pending, so the next save
            ' sends them again.
            trans.Commit()
            ' Marking every row Unchanged keeps the next save from sending them again.
            tbl.AcceptChanges()
            MsgBox("Successfully saved", MsgBoxStyle.Information)
        Catch ex As Exception
            ' Rollback runs only when a transaction still has its connection, and its own failure
            ' is swallowed so the message shows the first error.
            If Not IsNothing(trans) AndAlso Not IsNothing(trans.Connection) Then
                Try
                    trans.Rollback()
                Catch
                End Try
            End If
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            cn.Close()
        End Try


    End Sub
End Class
