Imports System.Data.SqlClient
''' <summary>
''' Edits the current branch's project types in a grid. Save writes each added, changed and deleted
''' row itself.
''' </summary>
Public Class frmProjectCategories
    ''' <summary>
    ''' Holds the project type rows loaded in Load, shown in the grid through its DefaultView. Save
    ''' reads its pending changes and accepts them after committing. If Load fails it stays Nothing,
    ''' so Save then fails inside its Try and shows the error.
    ''' </summary>
    Private tbl As DataTable

    Private Sub frmProjectCategories_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oCon As New SqlConnection(My.Settings.DBCONN)
        Dim oDa As SqlDataAdapter
        Dim oDs As New DataSet
        Try
            oCon.Open()

            oDa = New SqlDataAdapter("sprLoadProjectTypes", oCon)
            oDa.SelectCommand.CommandType = CommandType.StoredProcedure
            ' The branch filter is oCURRENT_COMPANY, the same value InitNewRow stamps into
            ' BRANCH_INDEXER of new rows.
            oDa.SelectCommand.Parameters.AddWithValue("@BRANCH_INDEXER", oCURRENT_COMPANY)
            oDa.Fill(oDs, "types")

            tbl = oDs.Tables("types")
            ' Binding the DefaultView hides rows the user deletes, but they stay in tbl with state
            ' Deleted until AcceptChanges, which is how Save finds them.
            GridControl1.DataSource = tbl.DefaultView

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            oCon.Close()
        End Try
    End Sub

    Private Sub GridView1_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        Dim oRow As DataRow = GridView1.GetDataRow(e.RowHandle)
        If Not IsNothing(oRow) Then
            ' The key is made on the client so the INSERT in Save can send it. TYPE_NAME and
            ' REMARKS start as empty strings rather than DBNull.
            oRow("INDEXER") = Guid.NewGuid
            oRow("BRANCH_INDEXER") = oCURRENT_COMPANY
            oRow("TYPE_NAME") = ""
            oRow("REMARKS") = ""
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim oCon As New SqlConnection(My.Settings.DBCONN)
        Dim oCmd As New SqlCommand
        Dim oTrans As SqlTransaction = Nothing

        Try
            oCon.Open()
            oCmd.Connection = oCon
            ' One transaction covers every insert, update and delete. A failure on any row undoes
            ' all of them and leaves tbl's pending changes in place for another Save.
            oTrans = oCon.BeginTransaction()
            oCmd.Transaction = oTrans

            ' Pushes the cell being edited and the focused row into tbl first. Without this, the
            ' last typed value would not yet be a change that GetChanges can see.
            GridView1.CloseEditor()
            GridView1.UpdateCurrentRow()
            ' GetChanges returns Nothing, not an empty table, when no row has that state, hence
            ' the checks.
            Dim oAdded As DataTable = tbl.GetChanges(DataRowState.Added)
            If Not IsNothing(oAdded) Then
                For Each oRow As DataRow In oAdded.Rows
                    oCmd.CommandText = "INSERT INTO tblProjectTypes(INDEXER,TYPE_NAME,BRANCH_INDEXER,REMARKS) VALUES(@INDEXER,@TYPE_NAME,@BRANCH_INDEXER,@REMARKS)"
                    oCmd.Parameters.Clear()
                    oCmd.Parameters.AddWithValue("@INDEXER", oRow("INDEXER"))
                    oCmd.Parameters.AddWithValue("@TYPE_NAME", oRow("TYPE_NAME"))
                    oCmd.Parameters.AddWithValue("@BRANCH_INDEXER", oRow("BRANCH_INDEXER"))
                    oCmd.Parameters.AddWithValue("@REMARKS", oRow("REMARKS"))
                    oCmd.ExecuteNonQuery()
                Next
            End If
            Dim oUpdate As DataTable = tbl.GetChanges(DataRowState.Modified)
            If Not IsNothing(oUpdate) Then
                For Each oRow As DataRow In oUpdate.Rows
                    ' Only the name and remarks are written; BRANCH_INDEXER keeps its stored
                    ' value.
                    oCmd.CommandText = "UPDATE tblProjectTypes SET TYPE_NAME=@TYPE_NAME,REMARKS=@REMARKS WHERE INDEXER =@INDEXER"
                    oCmd.Parameters.Clear()
                    oCmd.Parameters.AddWithValue("@INDEXER", oRow("INDEXER"))
                    oCmd.Parameters.AddWithValue("@TYPE_NAME", oRow("TYPE_NAME"))
                    oCmd.Parameters.AddWithValue("@REMARKS", oRow("REMARKS"))
                    oCmd.ExecuteNonQuery()
                Next
            End If
            Dim oDeleted As DataTable = tbl.GetChanges(DataRowState.Deleted)
            If Not IsNothing(oDeleted) Then
                For Each oRow As DataRow In oDeleted.Rows
                    oCmd.CommandText = "DELETE FROM tblProjectTypes WHERE INDEXER =@INDEXER"
                    oCmd.Parameters.Clear()
                    ' A deleted row has no current version, so reading INDEXER without
                    ' DataRowVersion.Original would throw DeletedRowInaccessibleException.
                    oCmd.Parameters.AddWithValue("@INDEXER", oRow("INDEXER", DataRowVersion.Original))
                    oCmd.ExecuteNonQuery()
                Next
            End If

            oTrans.Commit()
            ' AcceptChanges runs only after Commit succeeds, so a failed commit keeps the row
            ' states for a retry.
            tbl.AcceptChanges()
            MsgBox("Successfully saved", MsgBoxStyle.Information)

        Catch ex As Exception
            ' oTrans is Nothing when Open or BeginTransaction failed, and its Connection is
            ' Nothing once it has been committed. An error raised after Commit therefore does not
            ' attempt a rollback.
            If Not IsNothing(oTrans) AndAlso Not IsNothing(oTrans.Connection) Then
                oTrans.Rollback()
            End If
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            oCon.Close()
        End Try
    End Sub
End Class
