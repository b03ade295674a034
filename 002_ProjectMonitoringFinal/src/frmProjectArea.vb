' Lets the user maintain the project areas of the current branch in a grid and save all edits at
' once. Load fills the shared tbl from a stored procedure and binds the grid to it, so grid edits
' land in tbl as added, modified or deleted rows. Save reads those pending changes back out of tbl
' and turns each into an INSERT, UPDATE or DELETE inside one transaction. The changes are marked
' accepted only after the commit.
Imports System.Data.SqlClient
Public Class frmProjectArea
    ''' <summary>
    ''' Holds the loaded area rows and their pending changes between Load and Save; Save relies on
    ''' Load having filled it.
    ''' </summary>
    Private tbl As DataTable
    Private Sub GridControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.Click

    End Sub

    Private Sub frmProjectCategories_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oCon As New SqlConnection(My.Settings.DBCONN)
        Dim oDa As SqlDataAdapter
        Dim oDs As New DataSet
        Try
            oCon.Open()

            oDa = New SqlDataAdapter("sprLoadProjectsArea", oCon)
            oDa.SelectCommand.CommandType = CommandType.StoredProcedure
            oDa.SelectCommand.Parameters.AddWithValue("@BRANCH_INDEXER", oCURRENT_COMPANY)
            oDa.SelectCommand.Parameters.AddWithValue("@ACTIVE", False)
            oDa.Fill(oDs, "area")

            tbl = oDs.Tables("area")
            ' Binding to the default view keeps grid edits in tbl, where Save finds them.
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
            ' Gives a default to each value the INSERT in Save sends, so a new row goes out with a
            ' key, the current branch, an empty name and an active flag.
            oRow("INDEXER") = Guid.NewGuid
            oRow("BRANCH_INDEXER") = oCURRENT_COMPANY
            oRow("AREAS") = ""
            oRow("ACTIVE") = True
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
            ' One transaction wraps the statements, so none commits unless all succeed. On an error,
            ' tbl keeps every change pending.
            oCon.Open()
            oCmd.Connection = oCon
            oTrans = oCon.BeginTransaction()
            oCmd.Transaction = oTrans

            ' Pushes the cell being edited and the focused row into tbl; without this the last
            ' edit would not yet appear in GetChanges.
            GridView1.CloseEditor()
            GridView1.UpdateCurrentRow()
            ' GetChanges returns Nothing when no row is in that state, hence the checks. A row
            ' added and then edited is still Added and goes out as one INSERT. A row added and
            ' then deleted is dropped from the table and sends nothing. Adding two rows and
            ' editing one loaded row gives two INSERTs and one UPDATE.
            Dim oAdded As DataTable = tbl.GetChanges(DataRowState.Added)
            ' new added
            If Not IsNothing(oAdded) Then
                For Each oRow As DataRow In oAdded.Rows
                    oCmd.CommandText = "INSERT INTO tblProjectAreas(INDEXER,AREAS,BRANCH_INDEXER,ACTIVE) VALUES(@INDEXER,@AREAS,@BRANCH_INDEXER,@ACTIVE)"
                    ' The same command is reused for every row, so its parameters are cleared
                    ' before each one.
                    oCmd.Parameters.Clear()
                    oCmd.Parameters.AddWithValue("@INDEXER", oRow("INDEXER"))
                    oCmd.Parameters.AddWithValue("@AREAS", oRow("AREAS"))
                    oCmd.Parameters.AddWithValue("@BRANCH_INDEXER", oRow("BRANCH_INDEXER"))
                    oCmd.Parameters.AddWithValue("@ACTIVE", oRow("ACTIVE"))
                    oCmd.ExecuteNonQuery()
                Next
            End If
            ' updated
            Dim oUpdate As DataTable = tbl.GetChanges(DataRowState.Modified)
            If Not IsNothing(oUpdate) Then
                For Each oRow As DataRow In oUpdate.Rows
                    ' Only the area name and active flag are written; BRANCH_INDEXER is left as
                    ' stored.
                    oCmd.CommandText = "UPDATE tblProjectAreas SET AREAS=@AREAS,ACTIVE=@ACTIVE " & _
                        " WHERE INDEXER =@INDEXER"
                    oCmd.Parameters.Clear()
                    oCmd.Parameters.AddWithValue("@INDEXER", oRow("INDEXER"))
                    oCmd.Parameters.AddWithValue("@AREAS", oRow("AREAS"))
                    oCmd.Parameters.AddWithValue("@ACTIVE", oRow("ACTIVE"))
                    oCmd.ExecuteNonQuery()
                Next
            End If
            ' deleted
            Dim oDeleted As DataTable = tbl.GetChanges(DataRowState.Deleted)
            If Not IsNothing(oDeleted) Then
                For Each oRow As DataRow In oDeleted.Rows
                    oCmd.CommandText = "DELETE FROM tblProjectAreas WHERE INDEXER =@INDEXER"
                    oCmd.Parameters.Clear()
                    ' A deleted row's current values cannot be read, so the key comes from its
                    ' original version.
                    oCmd.Parameters.AddWithValue("@INDEXER", oRow("INDEXER", DataRowVersion.Original))
                    oCmd.ExecuteNonQuery()
                Next
            End If

            oTrans.Commit()
            tbl.AcceptChanges()
            MsgBox("Successfully saved", MsgBoxStyle.Information)

        Catch ex As Exception
            ' A completed transaction reports no connection, so this skips the rollback when the
            ' failure came after Commit, for example from AcceptChanges.
            If Not IsNothing(oTrans) AndAlso Not IsNothing(oTrans.Connection) Then
                oTrans.Rollback()
            End If
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            oCon.Close()
        End Try
    End Sub
End Class
