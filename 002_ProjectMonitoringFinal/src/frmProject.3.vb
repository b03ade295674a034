' Handles the delete and close actions of the project form and gives new rows in its two grids a
' fresh key. Both actions work on the project named by sIndexer and open their own connection. All
' of their reads and writes run inside one transaction. That transaction is rolled back when a
' precondition fails and is committed only after every statement succeeds. Delete is a soft delete
' that flags the master row and is refused for a finished project; close is refused while tool
' items are still recorded at the project's location.
Imports System.Data.SqlClient
Partial Public Class frmProject
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' An empty sIndexer means no project is loaded, so nothing is read or written.
        If sIndexer.Length > 0 Then
            If MsgBox("Are you sure you want to delete?", vbQuestion + vbYesNo) = vbNo Then
                Exit Sub
            End If
            Dim oCon As New SqlConnection(My.Settings.DBCONN)
            Dim oDs As New DataSet
            Dim oCmd As SqlCommand
            Dim oSb As SqlCommandBuilder
            Dim oRow As DataRow
            Dim sDelFlag As String = ""
            Dim oDA As SqlDataAdapter
            Dim tbl As DataTable
            Dim oTrans As SqlTransaction
            ' Every Exit Sub inside this Try still runs the Finally block, so the connection is
            ' closed on each path, and closing it ends any transaction not yet committed.
            Try
                oCon.Open()
                oTrans = oCon.BeginTransaction
                oCmd = New SqlCommand
                oCmd.Connection = oCon
                oCmd.Transaction = oTrans

                ' The row is found by its key, sIndexer.
                oDA = New SqlDataAdapter("select * from tblProjectsMaster where INDEXER = @INDEXER", oCon)
                oDA.SelectCommand.Parameters.AddWithValue("@INDEXER", sIndexer)

                ' SqlClient refuses a command on a connection with an open local transaction
                ' unless the command carries that transaction, so the adapter is paired with
                ' oTrans before Fill.
                SetTransaction(oDA, oTrans)

                oDA.Fill(oDs, "master")
                tbl = oDs.Tables("master")

                If tbl.Rows.Count > 0 Then
                    oRow = tbl.Rows(0)
                    ' A NULL FINISHED counts as not finished, so only a project explicitly marked
                    ' finished blocks the delete.
                    If Not IsDBNull(oRow("FINISHED")) AndAlso oRow("FINISHED") = True Then
                        MsgBox("Project is in used. Please try again", MsgBoxStyle.Information)
                        oTrans.Rollback()
                        Exit Sub
                    Else
                        ' The row stays in the table; clearing ACTIVE and setting DELFLAG is what
                        ' marks it deleted.
                        oRow("ACTIVE") = False
                        oRow("DELFLAG") = True
                        ' The builder derives the UPDATE from the adapter's single-table select,
                        ' and Update uses it to write the changed columns back.
                        oSb = New SqlCommandBuilder(oDA)
                        oDA.Update(oDs, "master")
                    End If
                Else
                    ' No row for the key means the project is already gone from the table.
                    MsgBox("Project already deleted. Please try again", MsgBoxStyle.Information)
                    oTrans.Rollback()
                    Exit Sub
                End If

                oTrans.Commit()
                MsgBox("Successfully deleted", MsgBoxStyle.Information)
                ' This runs only after the commit, so the form is reset only once the change is
                ' stored.
                cmdNew.PerformClick()

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
                ' Clearing the key after a failure means a further delete click asks for a project
                ' to be selected first.
                sIndexer = ""
            Finally
                oCon.Close()
            End Try
        Else
            MsgBox("Please select a valid project to delete.", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub cmdCloseProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCloseProject.Click
        If MsgBox("Are you sure you want to close?", vbQuestion + vbYesNo) = vbNo Then
            Exit Sub
        End If
        Dim oCon As New SqlConnection(My.Settings.DBCONN)
        Dim oDs As New DataSet
        Dim oCmd As New SqlCommand
        Dim tbl As DataTable
        Dim oTrans As SqlTransaction

        Try
            oCon.Open()
            oTrans = oCon.BeginTransaction
            oCmd.Connection = oCon
            oCmd.Transaction = oTrans

            ' Any tool-type item (ITEM_TYPE containing "tool") whose equipment details place it at
            ' the location in txtLocation blocks the close.
            Dim oDa As New SqlDataAdapter(" SELECT * FROM tblItems i join tblItemsEquipmentDetails id  on i.INDEXER= id.EQUIPMENT_INDEXER   where i.ITEM_TYPE like '%tool%' and id.LOCATION = @LOCATION", oCon)
            oDa.SelectCommand.Parameters.AddWithValue("@LOCATION", txtLocation.Text)
            SetTransaction(oDa, oTrans)
            oDa.Fill(oDs, "check")
            tbl = oDs.Tables("check")
            If tbl.Rows.Count > 0 Then
                MsgBox("Cannot close this project, please return tools that are assigned to this project first.", MsgBoxStyle.Information)
                oTrans.Rollback()
                Exit Sub
            Else

                ' The parameter is added once and stays on oCmd, so the four statements below all
                ' reuse it while only CommandText changes; a Nothing key is sent as an empty
                ' string.
                oCmd.Parameters.AddWithValue("@PROJECT_INDEXER", If(sIndexer, ""))

                ' Sets STATUS to 0 on restocking rows whose warehouse belongs to this project,
                ' found through the join on WAREHOUSE_INDEXER.
                oCmd.CommandText = "UPDATE tblREGULARITEMS_RESTOCKING SET STATUS=0 FROM tblItemWarehouses  WHERE tblItemWarehouses.INDEXER=tblREGULARITEMS_RESTOCKING.WAREHOUSE_INDEXER " & _
                    " AND tblItemWarehouses.PROJECT_INDEXER=@PROJECT_INDEXER"
                oCmd.ExecuteNonQuery()

                ' Marks the project finished and stamps the server's current time as the close
                ' date; a finished project can no longer be deleted.
                oCmd.CommandText = "update tblProjectsMaster SET FINISHED=1,DATECLOSED=GETDATE() WHERE INDEXER=@PROJECT_INDEXER"
                oCmd.ExecuteNonQuery()

                oCmd.CommandText = "UPDATE tblItemWarehouses SET ACTIVE=0 WHERE PROJECT_INDEXER=@PROJECT_INDEXER"
                oCmd.ExecuteNonQuery()

                oCmd.CommandText = "UPDATE tblEmployee SET PROJECT_INDEXER=NULL WHERE PROJECT_INDEXER=@PROJECT_INDEXER"
                oCmd.ExecuteScalar()

                ' All four updates commit together, or none of them do if any statement throws.
                oTrans.Commit()
                MsgBox("Successfully closed", MsgBoxStyle.Information)
                LoadProject(sIndexer)
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            oCon.Close()
        End Try

    End Sub

    Private Sub GridView1_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        Dim oRow As DataRow = GridView1.GetDataRow(e.RowHandle)
        If Not IsNothing(oRow) Then
            ' Gives the new row its key on the client, so it has one before it is saved.
            oRow("INDEXER") = Guid.NewGuid
        End If
    End Sub

    Private Sub GridView2_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView2.InitNewRow
        Dim oRow As DataRow = GridView2.GetDataRow(e.RowHandle)
        If Not IsNothing(oRow) Then
            oRow("INDEXER") = Guid.NewGuid
        End If
    End Sub
End Class
