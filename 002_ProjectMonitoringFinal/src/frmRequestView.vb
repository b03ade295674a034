' Shows one request from its master row and detail lines, and lets the user approve or disapprove
' it. LoadRequest receives the request key, keeps it in sCurrentIndexer, fills the header controls
' and binds tblMaterials to the grid. The approve and disapprove handlers later reread the master
' row by that stored key. They write the decision and send any edited grid lines to
' tblRequestsDetails in one transaction, so LoadRequest has to run before those buttons or Print
' are used.
Imports System.Data.SqlClient

Public Class frmRequestView
    Const doc As DOCTYPE = DOCTYPE.Requests
    ''' <summary>
    ''' Key of the request last passed to LoadRequest; approve, disapprove and print all act on this
    ''' value rather than on the controls.
    ''' </summary>
    Dim sCurrentIndexer As String = ""
    ''' <summary>
    ''' Detail lines bound to the grid; its row states record the user's edits, which the decision
    ''' handlers read to pick which lines to write back.
    ''' </summary>
    Dim tblMaterials As DataTable


    Private Sub frmRequestView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Filled once per form load for oCURRENT_COMPANY, separately from whichever request
        ' LoadRequest later shows.
        SprLoadProjectsAllTableAdapter.Fill(PROJECTS_ALL.sprLoadProjectsAll, oCURRENT_COMPANY)
    End Sub


    Public Sub LoadRequest(ByVal sIndexer As String)
        Dim cn As New SqlConnection(My.Settings.DBCONN)
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        sCurrentIndexer = sIndexer


        ' Any failure is shown in a message box, and the Finally block always closes the
        ' connection.
        Try
            cn.Open()
            da = New SqlDataAdapter("select * from tblRequestsMaster  where INDEXER=@INDEXER", cn)
            da.SelectCommand.Parameters.AddWithValue("@INDEXER", sIndexer)
            da.Fill(ds, "master")
            Dim tbl As DataTable = ds.Tables("master")
            ' Only the first matching master row is used.
            If tbl.Rows.Count > 0 Then
                Dim row As DataRow = tbl.Rows(0)

                txtTransNo.Text = row("TRANSNO")
                txtDate.EditValue = row("TRANSDATE")
                txtProject.EditValue = row("PROJECT_INDEXER")
                txtRemarks.EditValue = row("REMARKS")
                txtApprovalRemarks.EditValue = row("APPROVAL_REMARKS")
                chkApproved.Checked = row("APPROVED")
                ' A null DISAPPROVED is read as not disapproved, while APPROVED is assigned
                ' directly.
                chkDisapproved.Checked = IIf(Not IsDBNull(row("DISAPPROVED")), row("DISAPPROVED"), False)

                ' Once either decision is stored, both decision buttons are disabled so this form
                ' cannot decide the request again.
                If chkApproved.Checked = True Or chkDisapproved.Checked = True Then
                    cmdApprove.Enabled = False
                    cmdDisApprove.Enabled = False
                End If

                txtRecommendedBy.EditValue = row("RECOMMENDEDBY")
                txtRequestedBy.EditValue = row("REQUESTEDBY")
                txtRequestTo.EditValue = row("REQUESTTO")

                da = New SqlDataAdapter("sprloadProjectMaterialSection_REQView", cn)
                da.SelectCommand.CommandType = CommandType.StoredProcedure
                ' Detail lines are fetched by the master row's own INDEXER, which here matches
                ' sIndexer.
                da.SelectCommand.Parameters.AddWithValue("@MASTER_ID", row("INDEXER"))
                da.Fill(ds, "materials")
                tblMaterials = ds.Tables("materials")
                gridMaterial.DataSource = tblMaterials.DefaultView
            Else
                da = New SqlDataAdapter("sprloadProjectMaterialSection_REQView", cn)
                da.SelectCommand.CommandType = CommandType.StoredProcedure
                ' Without a master row the procedure still runs with a null MASTER_ID, so the grid
                ' is bound to its result set either way.
                da.SelectCommand.Parameters.AddWithValue("@MASTER_ID", DBNull.Value)
                da.Fill(ds, "materials")
                tblMaterials = ds.Tables("materials")
                gridMaterial.DataSource = tblMaterials.DefaultView

            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Approves the request. After confirmation, the master row is reread inside a new transaction,
    ''' and the decision, remarks, approver and the three names are set on it. The row is saved
    ''' through a command builder, then each edited grid line is updated, and everything is
    ''' committed together.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApprove.Click
        If MsgBox("Are you sure you want to approve?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Return

        End If

        Dim cn As New SqlConnection(My.Settings.DBCONN)
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim row As DataRow
        Dim sProcessCode As String = ""
        Dim cmd As New SqlCommand
        Dim tbl As DataTable

        Try
            cn.Open()
            Dim tran = cn.BeginTransaction
            cmd.Connection = cn
            cmd.Transaction = tran
            da = New SqlDataAdapter("select * from tblRequestsMaster where indexer=@INDEXER", cn)
            da.SelectCommand.Parameters.AddWithValue("@INDEXER", sCurrentIndexer)
            SetTransaction(da, tran)
            da.Fill(ds, "master")
            tbl = ds.Tables("master")
            If tbl.Rows.Count > 0 Then
                row = tbl.Rows(0)


                ' The two flags are written as a pair so the stored row carries exactly one
                ' decision.
                row("APPROVED") = True
                row("DISAPPROVED") = False
                row("APPROVAL_REMARKS") = txtApprovalRemarks.Text
                row("APPROVEDBY_INDEXER") = CURRENT_USER

                row("REQUESTEDBY") = txtRequestedBy.Text
                row("RECOMMENDEDBY") = txtRecommendedBy.Text
                row("REQUESTTO") = txtRequestTo.Text
            End If

            

            ' The builder derives the UPDATE from the select above, and Update sends only changed
            ' rows, so nothing is written to the master table if no row matched.
            Dim cb As New SqlCommandBuilder(da)
            da.Update(ds, "master")

            ' Only modified lines are taken; GetChanges returns Nothing when none were edited. For
            ' example, two edited grid rows give two UPDATE statements.
            Dim tblChanges As DataTable = tblMaterials.GetChanges(DataRowState.Modified)
            If Not IsNothing(tblChanges) Then
                For Each row In tblChanges.Rows

                    cmd.CommandText = "UPDATE tblRequestsDetails SET APPROVEDQUANTITY=@APPROVEDQUANTITY,REMARKS = @REMARKS WHERE  INDEXER=@INDEXER"
                    ' The same command is reused for every line, so its parameters are cleared
                    ' first.
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@APPROVEDQUANTITY", row("APPROVEDQUANTITY"))
                    cmd.Parameters.AddWithValue("@REMARKS", row("REMARKS"))
                    cmd.Parameters.AddWithValue("@INDEXER", row("INDEXER"))
                    cmd.ExecuteNonQuery()
                Next

            End If
            tran.Commit()
            MsgBox("Successfully approved", MsgBoxStyle.Information)
            ' Runs only after a successful commit, marking the grid rows unchanged so a later save
            ' would not resend them. On an exception it is skipped and the uncommitted transaction
            ' is rolled back when the connection closes.
            tblMaterials.AcceptChanges()
            cmdDisApprove.Enabled = False
            cmdApprove.Enabled = False
            chkApproved.Checked = True

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)

        Finally
            cn.Close()
        End Try


        
    End Sub

    ''' <summary>
    ''' Follows the same steps as approval but sets DISAPPROVED instead and records no approver.
    ''' Edited detail lines are still saved with the decision.
    ''' </summary>
    Private Sub cmdDisApprove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDisApprove.Click
        If MsgBox("Are you sure you want to dis-approve?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Return

        End If

        Dim cn As New SqlConnection(My.Settings.DBCONN)
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim row As DataRow
        Dim sProcessCode As String = ""
        Dim cmd As New SqlCommand
        Dim tbl As DataTable

        Try
            cn.Open()
            Dim tran = cn.BeginTransaction
            cmd.Connection = cn
            cmd.Transaction = tran
            da = New SqlDataAdapter("select * from tblRequestsMaster where indexer=@INDEXER", cn)
            da.SelectCommand.Parameters.AddWithValue("@INDEXER", sCurrentIndexer)
            SetTransaction(da, tran)
            da.Fill(ds, "master")
            tbl = ds.Tables("master")
            If tbl.Rows.Count > 0 Then
                row = tbl.Rows(0)
                row("APPROVED") = False
                row("DISAPPROVED") = True
                row("APPROVAL_REMARKS") = txtApprovalRemarks.Text
                row("REQUESTEDBY") = txtRequestedBy.Text
                row("RECOMMENDEDBY") = txtRecommendedBy.Text
                row("REQUESTTO") = txtRequestTo.Text
            End If
            Dim cb As New SqlCommandBuilder(da)
            da.Update(ds, "master")

            Dim tblChanges As DataTable = tblMaterials.GetChanges(DataRowState.Modified)
            If Not IsNothing(tblChanges) Then
                For Each row In tblChanges.Rows

                    cmd.CommandText = "UPDATE tblRequestsDetails SET APPROVEDQUANTITY=@APPROVEDQUANTITY,REMARKS = @REMARKS WHERE  INDEXER=@INDEXER"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@APPROVEDQUANTITY", row("APPROVEDQUANTITY"))
                    cmd.Parameters.AddWithValue("@REMARKS", row("REMARKS"))
                    cmd.Parameters.AddWithValue("@INDEXER", row("INDEXER"))
                    cmd.ExecuteNonQuery()
                Next

            End If
            tran.Commit()
            MsgBox("Successfully dis-approved", MsgBoxStyle.Information)
            tblMaterials.AcceptChanges()
            cmdDisApprove.Enabled = False
            cmdApprove.Enabled = False
            chkDisapproved.Checked = True

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)

        Finally
            cn.Close()
        End Try


    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Opens the report as a sibling MDI child for the request key last loaded.
        Dim frm As New frmrptProjectRequest
        frm.MdiParent = Me.MdiParent
        frm.sIndexer = sCurrentIndexer
        frm.Show()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
