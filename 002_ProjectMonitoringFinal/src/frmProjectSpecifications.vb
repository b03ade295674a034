Imports System.Data.SqlClient
Public Class frmProjectSpecifications
    ''' <summary>
    ''' Holds the loaded rows for the whole form; the grid edits it through its DefaultView, and
    ''' cmdSave_Click reads its pending row states to decide what to write.
    ''' </summary>
    Dim tbl As DataTable
    Private Sub GridControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.Click

    End Sub

    Private Sub frmProjectCategories_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim conn As New SqlConnection(My.Settings.DBCONN)
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Try
            conn.Open()
            da = New SqlDataAdapter("sprLoadProjectsSpecs", conn)
            da.SelectCommand.CommandType = CommandType.StoredProcedure
            da.SelectCommand.Parameters.AddWithValue("@BRANCH_INDEXER", oCURRENT_COMPANY)
            da.SelectCommand.Parameters.AddWithValue("@ACTIVE", False)
            da.Fill(ds, "types")

            tbl = ds.Tables("types")
            GridControl1.DataSource = tbl.DefaultView
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            conn.Close()
        End Try
    End Sub

    Private Sub GridView1_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        ' GetDataRow can return Nothing for the handle, so the defaults are only set when a real
        ' row exists.
        Dim row As DataRow = GridView1.GetDataRow(e.RowHandle)
        If Not IsNothing(row) Then
            ' The key is generated on the client, so the INSERT in cmdSave_Click can send it
            ' directly without reading it back from the database.
            row("INDEXER") = Guid.NewGuid
            row("BRANCH_INDEXER") = oCURRENT_COMPANY
            row("SPECIFICATION") = ""
            row("ACTIVE") = True
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes every pending change in one transaction, in a fixed order: inserts, then updates,
    ''' then deletes. For example, two new rows and one edited row give two INSERTs and one UPDATE.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim conn As New SqlConnection(My.Settings.DBCONN)
        Dim upd As DataTable
        Dim del As DataTable
        Dim ist As DataTable
        Dim updCom As New SqlCommand
        Dim trans As SqlTransaction = Nothing
        Try
            conn.Open()
            trans = conn.BeginTransaction()
            updCom.Connection = conn
            updCom.Transaction = trans

            ' Pushes an unfinished cell edit into its DataRow so that GetChanges sees it.
            GridView1.CloseEditor()
            GridView1.UpdateCurrentRow()
            ' GetChanges returns Nothing when no row is in the requested state, which is why each
            ' block checks for Nothing first.
            ist = tbl.GetChanges(DataRowState.Added)
            If Not IsNothing(ist) Then
                For Each mrow As DataRow In ist.Rows
                    updCom.CommandText = "INSERT INTO tblProjectSpecs(INDEXER,SPECIFICATION,BRANCH_INDEXER,ACTIVE) VALUES(@INDEXER,@SPECIFICATION,@BRANCH_INDEXER,@ACTIVE)"
                    ' The one command object is reused for every row, so the previous row's
                    ' parameters must be cleared first.
                    updCom.Parameters.Clear()
                    updCom.Parameters.AddWithValue("@INDEXER", mrow("INDEXER"))
                    updCom.Parameters.AddWithValue("@SPECIFICATION", mrow("SPECIFICATION"))
                    updCom.Parameters.AddWithValue("@BRANCH_INDEXER", mrow("BRANCH_INDEXER"))
                    updCom.Parameters.AddWithValue("@ACTIVE", mrow("ACTIVE"))
                    updCom.ExecuteNonQuery()
                Next
            End If

            'UPDATED FILES
            upd = tbl.GetChanges(DataRowState.Modified)
            If Not IsNothing(upd) Then
                For Each mrow As DataRow In upd.Rows
                    ' Rows are matched only by INDEXER. BRANCH_INDEXER is never changed once a row
                    ' is inserted.
                    updCom.CommandText = "UPDATE tblProjectSpecs SET SPECIFICATION=@SPECIFICATION,ACTIVE=@ACTIVE  WHERE INDEXER =@INDEXER"
                    updCom.Parameters.Clear()
                    updCom.Parameters.AddWithValue("@INDEXER", mrow("INDEXER"))
                    updCom.Parameters.AddWithValue("@SPECIFICATION", mrow("SPECIFICATION"))
                    updCom.Parameters.AddWithValue("@ACTIVE", mrow("ACTIVE"))
                    updCom.ExecuteNonQuery()
                Next
            End If

            'DELETED FILES
            del = tbl.GetChanges(DataRowState.Deleted)
            If Not IsNothing(del) Then
                For Each mrow As DataRow In del.Rows
                    updCom.CommandText = "DELETE FROM tblProjectSpecs WHERE INDEXER =@INDEXER"
                    updCom.Parameters.Clear()
                    ' A deleted row only exposes its Original values; reading its current version
                    ' would throw.
                    updCom.Parameters.AddWithValue("@INDEXER", mrow("INDEXER", DataRowVersion.Original))
                    updCom.ExecuteNonQuery()
                Next
            End If

            ' This runs only after every command has succeeded. On any failure the writes are rolled
            ' back and the table keeps all its pending changes.
            trans.Commit()
            ' Marks all rows as unchanged and removes the deleted ones, so the next save does not
            ' send them again.
            tbl.AcceptChanges()
            MsgBox("Successfully saved", MsgBoxStyle.Information)
        Catch ex As Exception
            ' Rollback runs only if the transaction was started and is still attached to a
            ' connection.
            If Not IsNothing(trans) AndAlso Not IsNothing(trans.Connection) Then
                trans.Rollback()
            End If
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            conn.Close()
        End Try
    End Sub


End Class
