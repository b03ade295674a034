' Loads the current branch's teams into a grid through a stored procedure, lets the user add, edit
' and delete rows in the bound DataTable, then writes the pending changes back inside one
' transaction. The shared tbl field links the steps: Load fills it, the grid edits it, and Save
' reads its added, modified and deleted rows in that order before committing.
Imports System.Data.SqlClient
Public Class frmProjectTeams
  ''' <summary>
  ''' Filled by the Load handler and read by the Save handler; the grid edits its rows in place.
  ''' </summary>
  Dim tbl As DataTable
  Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click

  End Sub

  Private Sub frmProjectCategories_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Dim conn As New SqlConnection(My.Settings.DBCONN)
    Dim strSQL As String
    Dim sqlComm_Master As SqlDataAdapter
    Dim ds As New DataSet

    Try
      conn.Open()
      strSQL = "sprLoadProjectTeams"
      sqlComm_Master = New SqlDataAdapter(strSQL, conn)
      sqlComm_Master.SelectCommand.CommandType = CommandType.StoredProcedure
      sqlComm_Master.SelectCommand.Parameters.AddWithValue("@BRANCH_INDEXER", oCURRENT_COMPANY)
      sqlComm_Master.SelectCommand.Parameters.AddWithValue("@ACTIVE", False)

      sqlComm_Master.Fill(ds, "teams")
      tbl = ds.Tables("teams")
      ' Binding to DefaultView makes grid edits change the row states of tbl, which Save reads
      ' back with GetChanges.
      GridControl1.DataSource = tbl.DefaultView

    Catch ex As Exception
      MsgBox(ex.ToString, MsgBoxStyle.Critical)
    Finally
      conn.Close()
    End Try
  End Sub

  Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
    Dim Row As DataRow = GridView1.GetDataRow(e.RowHandle)
    If Not IsNothing(Row) Then
      ' The key is made on the client so the INSERT can supply INDEXER, and later updates and
      ' deletes can match on it.
      Row.Item("INDEXER") = Guid.NewGuid()
      Row.Item("BRANCH_INDEXER") = oCURRENT_COMPANY
      Row.Item("TEAM") = ""
      Row.Item("ACTIVE") = True


    End If
  End Sub

  Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
    Me.Close()
  End Sub

  Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
    Dim conn As New SqlConnection(My.Settings.DBCONN)
    Dim sqlComm_Master As New SqlCommand
    Try
      Dim ins As DataTable
      Dim upd As DataTable
      Dim del As DataTable

      conn.Open()
      Dim trans As SqlTransaction = conn.BeginTransaction()
      sqlComm_Master.Connection = conn
      sqlComm_Master.Transaction = trans

      ' Commits the cell still being edited into tbl; otherwise the last edit would be missing
      ' from GetChanges.
      GridView1.CloseEditor()
      GridView1.UpdateCurrentRow()
      ins = Me.tbl.GetChanges(DataRowState.Added)
      If Not IsNothing(ins) Then
        For Each Row As DataRow In ins.Rows

          sqlComm_Master.CommandText = "INSERT INTO tblProjectTeams(INDEXER,TEAM,BRANCH_INDEXER,ACTIVE) VALUES(@INDEXER,@TEAM,@BRANCH_INDEXER,@ACTIVE)"
          ' One command object is reused for every row, so the previous row's parameters must be
          ' removed first.
          sqlComm_Master.Parameters.Clear()
          sqlComm_Master.Parameters.AddWithValue("@INDEXER", Row.Item("INDEXER"))
          sqlComm_Master.Parameters.AddWithValue("@TEAM", Row.Item("TEAM"))
          sqlComm_Master.Parameters.AddWithValue("@BRANCH_INDEXER", Row.Item("BRANCH_INDEXER"))
          sqlComm_Master.Parameters.AddWithValue("@ACTIVE", Row.Item("ACTIVE"))
          sqlComm_Master.ExecuteNonQuery()

        Next Row
      End If

      upd = Me.tbl.GetChanges(DataRowState.Modified)
      If Not IsNothing(upd) Then
        For Each Row As DataRow In upd.Rows

          ' Only TEAM and ACTIVE are written; BRANCH_INDEXER keeps its inserted value, and rows
          ' are matched by INDEXER alone.
          sqlComm_Master.CommandText = "UPDATE tblProjectTeams SET TEAM=@TEAM,ACTIVE=@ACTIVE " & _
                                    " WHERE INDEXER =@INDEXER"
          sqlComm_Master.Parameters.Clear()
          sqlComm_Master.Parameters.AddWithValue("@INDEXER", Row.Item("INDEXER"))
          sqlComm_Master.Parameters.AddWithValue("@TEAM", Row.Item("TEAM"))
          sqlComm_Master.Parameters.AddWithValue("@ACTIVE", Row.Item("ACTIVE"))
          sqlComm_Master.ExecuteNonQuery()
        Next Row
      End If

      del = Me.tbl.GetChanges(DataRowState.Deleted)
      If Not IsNothing(del) Then
        For Each Row As DataRow In del.Rows
          sqlComm_Master.CommandText = "DELETE FROM tblProjectTeams WHERE INDEXER =@INDEXER"
          sqlComm_Master.Parameters.Clear()
          ' A deleted row has no current version, so reading INDEXER without
          ' DataRowVersion.Original would throw.
          sqlComm_Master.Parameters.AddWithValue("@INDEXER", Row.Item("INDEXER", DataRowVersion.Original))
          sqlComm_Master.ExecuteNonQuery()
        Next Row
      End If
      ' Commits only after the inserts, updates and deletes have all run, so a save lands entirely
      ' or not at all.
      trans.Commit()
      ' This runs only after every statement has succeeded. If any statement fails, the uncommitted
      ' work is rolled back when the connection closes and the rows keep their pending states for
      ' the next save.
      tbl.AcceptChanges()
      MsgBox("Successfully saved", MsgBoxStyle.Information)
    Catch ex As Exception
      MsgBox(ex.ToString, MsgBoxStyle.Critical)
    Finally
      conn.Close()
    End Try
  End Sub

End Class
