' Maintains the current company's building-unit rows through an editable grid. On load, a stored
' procedure fills the shared tbl field, whose default view feeds the grid. New grid rows are
' pre-filled with a fresh key, the company and an active flag. Save sends the table's added,
' modified and deleted rows to tblProjectBuildingUnits inside one transaction, so load must have
' filled tbl before save can run.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public Class frmProjectBuildingUnits
    ''' <summary>
    ''' Table filled by the load handler and read by the save handler; its row states decide which
    ''' SQL each row gets.
    ''' </summary>
    Private tbl As DataTable
    Private Sub GridControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.Click

    End Sub

    Private Sub frmProjectCategories_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim con As New SqlConnection(My.Settings.DBCONN)
        Dim adp As SqlDataAdapter
        Dim ds As New DataSet

        Try
            con.Open()
            adp = New SqlDataAdapter("sprLoadProjectsBuildingUnits", con)
            adp.SelectCommand.CommandType = CommandType.StoredProcedure
            ' Every row the procedure returns belongs to oCURRENT_COMPANY, and new rows receive
            ' the same value when they are created.
            adp.SelectCommand.Parameters.AddWithValue("@BRANCH_INDEXER", oCURRENT_COMPANY)
            adp.SelectCommand.Parameters.AddWithValue("@ACTIVE", False)

            adp.Fill(ds, "types")
            tbl = ds.Tables("types")
            ' Binding the default view ties grid edits, additions and deletions to tbl's row
            ' states, which GetChanges later reads back.
            GridControl1.DataSource = tbl.DefaultView
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            con.Close()

        End Try
    End Sub

    Private Sub GridView1_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow

        ' The row handle refers to the row being added, so its DataRow can be filled in before the
        ' user types anything.
        Dim NewDtaRow As DataRow = GridView1.GetDataRow(e.RowHandle)
        If Not IsNothing(NewDtaRow) Then
            ' The key is a new Guid created on the client, so the INSERT in save needs no value
            ' back from the database.
            NewDtaRow("INDEXER") = Guid.NewGuid
            NewDtaRow("BRANCH_INDEXER") = oCURRENT_COMPANY
            NewDtaRow("BUILDING_UNITS") = ""
            NewDtaRow("ACTIVE") = True

        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim con As New SqlConnection(My.Settings.DBCONN)
        Dim cmd As New SqlCommand
        Dim trans As SqlTransaction = Nothing
        Try
            con.Open()
            trans = con.BeginTransaction()

            cmd.Connection = con
            cmd.Transaction = trans

            ' Pushes any half-finished cell edit and current-row change into tbl; without this,
            ' the last edit would be missing from GetChanges.
            GridView1.CloseEditor()
            GridView1.UpdateCurrentRow()
            ' GetChanges returns Nothing when no row has that state, which is why each pass is
            ' guarded.
            Dim addedrows As DataTable = tbl.GetChanges(DataRowState.Added)
            If Not IsNothing(addedrows) Then

                For Each _rows As DataRow In addedrows.Rows ' loop through the table 1 by 1

                    cmd.CommandText = "INSERT INTO tblProjectBuildingUnits(INDEXER,BUILDING_UNITS,BRANCH_INDEXER,ACTIVE)" & _
                    " VALUES(@INDEXER,@BUILDING_UNITS,@BRANCH_INDEXER,@ACTIVE)"
                    ' One command is reused across rows and passes, so old parameters must be
                    ' cleared before new ones are added.
                    cmd.Parameters.Clear()

                    cmd.Parameters.AddWithValue("@INDEXER", _rows("INDEXER")) ' table column
                    cmd.Parameters.AddWithValue("@BUILDING_UNITS", _rows("BUILDING_UNITS")) ' gridview row
                    cmd.Parameters.AddWithValue("@BRANCH_INDEXER", _rows("BRANCH_INDEXER")) ' gridview row
                    cmd.Parameters.AddWithValue("@ACTIVE", _rows("ACTIVE")) ' gridview row

                    cmd.ExecuteNonQuery() ' execute INSERT command

                Next
            End If

            Dim editedtable As DataTable = tbl.GetChanges(DataRowState.Modified)
            If Not IsNothing(editedtable) Then

                For Each _rows As DataRow In editedtable.Rows

                    ' BRANCH_INDEXER is not updated, so a row keeps the company it was inserted
                    ' with.
                    cmd.CommandText = "UPDATE tblProjectBuildingUnits SET BUILDING_UNITS=@BUILDING_UNITS,ACTIVE=@ACTIVE " & _
                    " WHERE INDEXER =@INDEXER"
                    cmd.Parameters.Clear()

                    cmd.Parameters.AddWithValue("@INDEXER", _rows("INDEXER"))
                    cmd.Parameters.AddWithValue("@BUILDING_UNITS", _rows("BUILDING_UNITS"))
                    cmd.Parameters.AddWithValue("@ACTIVE", _rows("ACTIVE")) ' gridview row
                    cmd.ExecuteNonQuery()
                Next

            End If

            Dim deletedrows As DataTable = tbl.GetChanges(DataRowState.Deleted)
            If Not IsNothing(deletedrows) Then

                For Each _rows As DataRow In deletedrows.Rows

                    cmd.CommandText = "DELETE FROM tblProjectBuildingUnits WHERE INDEXER =@INDEXER"
                    cmd.Parameters.Clear()
                    ' A deleted row's current values cannot be read, so its key comes from the
                    ' Original version.
                    cmd.Parameters.AddWithValue("@INDEXER", _rows("INDEXER", DataRowVersion.Original))
                    cmd.ExecuteNonQuery()
                Next

            End If

            ' This runs only after all three passes succeed, so the next save does not resend the
            ' same rows. If any statement fails, the transaction is rolled back and every pending
            ' row stays marked.
            trans.Commit()
            tbl.AcceptChanges() ' IMPORTANT
            MsgBox("Successfully saved", MsgBoxStyle.Information)

        Catch ex As Exception
            ' Rolls back only if the transaction was started and is still attached to a
            ' connection, because Connection is Nothing once a transaction has ended.
            If Not IsNothing(trans) AndAlso Not IsNothing(trans.Connection) Then trans.Rollback()
            MsgBox(ex.ToString, MsgBoxStyle.Critical)

        Finally
            con.Close()
        End Try
    End Sub

End Class
