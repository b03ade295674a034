''' <summary>
''' A form that creates, edits and deletes subcontractor billing documents for one project and one
''' subcontractor. Billing lines come from a stored procedure into tblDetail, which is bound to the
''' grid. Cell edits recompute each line's to-date figures and the document total. Saving writes the
''' master row, the detail rows and the task progress in tblProjectsDetailsSubCon inside one
''' transaction. Deleting flags the master and puts task progress back to what the latest remaining
''' billing holds. sIndexer holds the key of the loaded master, and an empty value means a new
''' document.
''' </summary>
Public Class frmBilling

    ''' <summary>
    ''' Grid source table, replaced by cmdLoadDetails_Click or LoadData and Nothing until one of
    ''' them succeeds; cmdSave_Click reads its Modified rows and the total is computed from it.
    ''' </summary>
    Dim tblDetail As DataTable
    ''' <summary>
    ''' GUID of the loaded master as a string. CONVERT of a stored GUID never yields an empty
    ''' string, so the empty value makes cmdSave_Click's master query return no row and take the
    ''' insert path.
    ''' </summary>
    Dim sIndexer As String = ""
    ''' <summary>
    ''' Passed to GenerateCode when a new document needs its transaction number.
    ''' </summary>
    Const doc As Globals.DOCTYPE = DOCTYPE.SUBCONBILLING

    ''' <summary>
    ''' Fills the two lookup sources before anything else: all vendors, and the projects of
    ''' oCURRENT_COMPANY. Then it opens the form on a blank new document.
    ''' </summary>
    Private Sub frmBilling_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TblVendorsTableAdapter.Fill(Me.SUBCONTRACTORS.tblVendors)
        Me.SprLoadProjectsAllTableAdapter.Fill(Me.PROJECTS_ALL.sprLoadProjectsAll, oCURRENT_COMPANY)

        Me.cmdNew.PerformClick()
    End Sub


    ''' <summary>
    ''' Both selections are checked by their display Text, then their EditValue keys feed the stored
    ''' procedure. A new tblDetail replaces the old one, so unsaved grid edits are dropped. sIndexer
    ''' is left unchanged, so a later save still targets whichever master is loaded.
    ''' </summary>
    Private Sub cmdLoadDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadDetails.Click
        If Me.cboProjects.Text.Length = 0 Then
            MsgBox("Please select a valid project.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Me.cboSubcontractors.Text.Length = 0 Then
            MsgBox("Please select a valid contractor.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim con As New SqlClient.SqlConnection(My.Settings.DBCONN)
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As New DataSet

        Try
            con.Open()
            da = New SqlClient.SqlDataAdapter("sprLoadSubConBillingNew", con)
            da.SelectCommand.CommandType = CommandType.StoredProcedure
            da.SelectCommand.Parameters.AddWithValue("@PROJECT_INDEXER", Me.cboProjects.EditValue)
            da.SelectCommand.Parameters.AddWithValue("@SUBCON_INDEXER", Me.cboSubcontractors.EditValue)
            ' The grid binds to DefaultView, so edits land in tblDetail's own rows, whose Modified
            ' state is what cmdSave_Click later selects.
            da.Fill(ds, "subcon")
            tblDetail = ds.Tables("subcon")

            GridControl1.DataSource = tblDetail.DefaultView
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            ' Runs on success and on failure, so the per-call connection never stays open.
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Resets the form to a blank document. Clearing sIndexer sends the next save down the insert
    ''' path, where GenerateCode replaces the "New" placeholder. The grid and tblDetail are not
    ''' cleared here.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        sIndexer = ""
        Me.txtTransNo.Text = "New"

        Me.txtTransDate.EditValue = Today.Date
        Me.cboProjects.EditValue = DBNull.Value
        ' Clearing the subcontractor raises cboSubcontractors_EditValueChanged, which writes the
        ' combo text into txtConforme. txtConforme is only emptied further down, so that later
        ' line must stay after this one.
        Me.cboSubcontractors.EditValue = DBNull.Value
        Me.txtRemarks.Text = ""

        Me.txtTotalAmount.EditValue = 0.0
        Me.txtPreparedBy.Text = ""
        Me.txtConfirmedAsToQuality.Text = ""
        Me.txtRecommendingApproval.Text = ""
        Me.txtConforme.Text = ""
        Me.txtHousekeepingAndSafety.Text = ""
        Me.txtApprovedBy.Text = ""
        Me.txtCheckedBy.Text = ""
        Me.txtApprovedByAll.Text = ""
    End Sub
    Private Sub GridControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.Click

    End Sub

    ''' <summary>
    ''' Whenever a cell changes, it recomputes to-date = previous + this period for both the
    ''' percentage and the amount. For example, A_PREVIOUS 1000 and A_THISPERIOD 250 give A_TODATE
    ''' 1250.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanged
        Dim dr As DataRow = BandedGridView1.GetDataRow(e.RowHandle)

        If Not IsNothing(dr) Then
            dr("P_TODATE") = dr("P_PREVIOUS") + dr("P_THISPERIOD")
            dr("A_TODATE") = dr("A_PREVIOUS") + dr("A_THISPERIOD")
            ' Commits the edited row to the bound DataRow so the Compute below sees the new
            ' A_TODATE.
            BandedGridView1.UpdateCurrentRow()

            ' An empty filter sums A_TODATE over every row. With a second row at 500, the total
            ' becomes 1750. Compute returns DBNull when no row has a value, and the guard then
            ' keeps the previous total.
            Dim [cobj] As Object = tblDetail.Compute("SUM(A_TODATE)", "")
            If Not IsNothing([cobj]) AndAlso Not IsDBNull([cobj]) Then
                Me.txtTotalAmount.EditValue = [cobj]
            End If
        End If
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Save proceeds in order: check the total, read the master by sIndexer in a transaction, then
    ''' update the existing master or build a new one, then write the fields both share, then save
    ''' the master, then process each modified detail line.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' EditValue is an Object compared late-bound, so a zero or negative total stops the save
        ' before the database is touched.
        If Me.txtTotalAmount.EditValue <= 0 Then
            MsgBox("Document has invalid amount.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim tDate As Date

        Dim con As New SqlClient.SqlConnection(My.Settings.DBCONN)
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        Dim oBilling As Object
        Dim dt As DataTable, drMain As DataRow, mIndexer As String = ""

        Dim cmd As New SqlClient.SqlCommand
        Dim cmdb As SqlClient.SqlCommandBuilder

        Dim trans As SqlClient.SqlTransaction

        Try
            con.Open()
            ' ADO.NET rejects commands on a connection with a pending local transaction unless
            ' they carry it. That is why cmd gets it here and each adapter goes through
            ' SetTransaction before its Fill.
            trans = con.BeginTransaction
            cmd.Connection = con
            cmd.Transaction = trans

            da = New SqlClient.SqlDataAdapter("SELECT * FROM tblSubConBillingMaster WHERE CONVERT(VARCHAR(38),INDEXER) = @INDEXER", con)
            da.SelectCommand.Parameters.AddWithValue("@INDEXER", sIndexer)
            SetTransaction(da, trans)
            da.Fill(ds, "master")

            dt = ds.Tables("master")
            If dt.Rows.Count > 0 Then
                drMain = dt.Rows(0)
                mIndexer = drMain.Item("INDEXER").ToString
                ' The stored date is kept before the form's date overwrites it below. It is used
                ' later to count billings dated after this one. It is set only on this
                ' existing-document path.
                tDate = CDate(drMain.Item("TRANSDATE"))
                ' A billing with a voucher cannot be edited. The rollback is clean because nothing
                ' has been written yet.
                If Not IsDBNull(drMain.Item("VOUCHER_INDEXER")) Then

                    MsgBox("Cannot continue, there is a voucher already assigned to this billing.", MsgBoxStyle.Critical)
                    trans.Rollback()
                    Exit Sub
                End If

                drMain.Item("UPDATEDBY") = sCURRENT_USER
                drMain.Item("UPDATEDDATE") = Today

            Else 'NEW

                ' GenerateCode gets the open connection and transaction, so allocating the number
                ' takes part in this same transaction.
                Me.txtTransNo.Text = GenerateCode(con, trans, doc, True)

                drMain = dt.NewRow
                drMain.Item("INDEXER") = Guid.NewGuid
                mIndexer = drMain.Item("INDEXER").ToString

                drMain.Item("SUBCON_INDEXER") = Me.cboSubcontractors.EditValue
                drMain.Item("PROJECT_INDEXER") = Me.cboProjects.EditValue
                drMain.Item("TRANSNO") = Me.txtTransNo.Text

                Dim drVendor As DataRow
                ' The withholding rate is copied from the selected vendor row only when the
                ' document is created. Later saves do not refresh RATE.
                drVendor = Me.cboSubcontractors.GetSelectedDataRow
                drMain.Item("RATE") = drVendor.Item("EWTAXRATE")


                drMain.Item("CREATEDBY") = sCURRENT_USER
                drMain.Item("DATECREATED") = Today

                drMain.Item("DELFLAG") = False
                drMain.Item("BRANCH_INDEXER") = oCURRENT_COMPANY

            End If

            ' These fields are written on both paths, so an edit overwrites the date, total,
            ' remarks and signatories with the form's current values.
            drMain.Item("TRANSDATE") = Me.txtTransDate.EditValue
            drMain.Item("TOTALAMOUNT") = Me.txtTotalAmount.EditValue
            drMain.Item("REMARKS") = Me.txtRemarks.Text

            drMain.Item("PREPAREDBY") = Me.txtPreparedBy.Text
            drMain.Item("CONFIRMEDBY") = Me.txtConfirmedAsToQuality.Text
            drMain.Item("RECOMMENDAPPROVAL") = Me.txtRecommendingApproval.Text
            drMain.Item("CONFORME") = Me.txtConforme.Text
            drMain.Item("HOUSEKEEPINGSAFETY") = Me.txtHousekeepingAndSafety.Text
            drMain.Item("APPROVEDBY") = Me.txtApprovedBy.Text
            drMain.Item("CHECKBY") = Me.txtCheckedBy.Text
            drMain.Item("APPROVEDBYALL") = Me.txtApprovedByAll.Text

            ' A row made by NewRow is not in the table until it is added. An existing row already
            ' is, and adding it again would throw, so only the new path adds it.
            If dt.Rows.Count = 0 Then
                dt.Rows.Add(drMain)
            End If
            ' The builder derives INSERT/UPDATE commands from the adapter's SELECT *, which
            ' inserts a new row or updates the fetched one.
            cmdb = New SqlClient.SqlCommandBuilder(da)
            da.Update(ds, "master")

            Dim dtChanged As DataTable
            ' Only rows edited in the grid come back; untouched lines are skipped. GetChanges
            ' returns Nothing when nothing was edited.
            dtChanged = tblDetail.GetChanges(DataRowState.Modified)
            If Not IsNothing(dtChanged) Then
                For Each drChange As DataRow In dtChanged.Rows
                    ' A line whose INDEXER is DBNull has no detail record yet, so it is inserted.
                    ' Otherwise the stored detail row is updated.
                    If IsDBNull(drChange.Item("INDEXER")) Then 'Rows Added;

                        ' INDEXER IS NULL returns no rows but gives the table schema, which serves
                        ' as an empty template for the insert. The stale "added" table is removed
                        ' first so Fill does not merge into it.
                        da = New SqlClient.SqlDataAdapter("SELECT * FROM tblSubConBillingDetails WHERE INDEXER IS NULL", con)
                        SetTransaction(da, trans)
                        If ds.Tables.Contains("added") Then ds.Tables.Remove("added")
                        da.Fill(ds, "added")
                        dt = ds.Tables("added")
                        drMain = dt.NewRow
                        drMain.Item("INDEXER") = Guid.NewGuid
                        ' The detail links to its master through the GUID string captured above,
                        ' for both new and existing masters.
                        drMain.Item("MASTER_ID") = mIndexer
                        drMain.Item("TASK_INDEXER") = drChange.Item("TASK_INDEXER")
                        drMain.Item("PREVPERCENTAGE") = drChange.Item("P_PREVIOUS")
                        drMain.Item("THISPERIODPERCENTAGE") = drChange.Item("P_THISPERIOD")
                        drMain.Item("TODATEPERCENTAGE") = drChange.Item("P_TODATE")
                        drMain.Item("PREVAMOUNT") = drChange.Item("A_PREVIOUS")
                        drMain.Item("THISPERIODAMOUNT") = drChange.Item("A_THISPERIOD")
                        drMain.Item("TODATEAMOUNT") = drChange.Item("A_TODATE")

                        drMain.Item("RATEPERITEM") = drChange.Item("WTPERITEM")

                        dt.Rows.Add(drMain)

                        cmdb = New SqlClient.SqlCommandBuilder(da)
                        da.Update(ds, "added")

                        ' For a newly inserted line, the task's progress in
                        ' tblProjectsDetailsSubCon is overwritten with this line's figures without
                        ' any date check.
                        cmd.CommandText = "UPDATE tblProjectsDetailsSubCon SET P_PREVIOUS=@P_PREVIOUS,P_THISPERIOD=@P_THISPERIOD,P_TODATE=@P_TODATE,A_PREVIOUS=@A_PREVIOUS,A_THISPERIOD=@A_THISPERIOD,A_TODATE=@A_TODATE WHERE INDEXER=@TASK_INDEXER"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@P_PREVIOUS", drChange.Item("P_PREVIOUS"))
                        cmd.Parameters.AddWithValue("@P_THISPERIOD", drChange.Item("P_THISPERIOD"))
                        cmd.Parameters.AddWithValue("@P_TODATE", drChange.Item("P_TODATE"))
                        cmd.Parameters.AddWithValue("@A_PREVIOUS", drChange.Item("A_PREVIOUS"))
                        cmd.Parameters.AddWithValue("@A_THISPERIOD", drChange.Item("A_THISPERIOD"))
                        cmd.Parameters.AddWithValue("@A_TODATE", drChange.Item("A_TODATE"))

                        cmd.Parameters.AddWithValue("@TASK_INDEXER", drChange.Item("TASK_INDEXER"))
                        cmd.ExecuteNonQuery()

                    Else

                        ' For an existing line, only the this-period and to-date columns change;
                        ' the stored previous figures stay as first saved.
                        da = New SqlClient.SqlDataAdapter("SELECT * FROM tblSubConBillingDetails WHERE INDEXER = @INDEXER", con)
                        da.SelectCommand.Parameters.AddWithValue("@INDEXER", drChange.Item("INDEXER").ToString)
                        SetTransaction(da, trans)
                        If ds.Tables.Contains("modified") Then ds.Tables.Remove("modified")
                        da.Fill(ds, "modified")
                        dt = ds.Tables("modified")
                        If dt.Rows.Count > 0 Then

                            drMain = dt.Rows(0)
                            drMain.Item("THISPERIODPERCENTAGE") = drChange.Item("P_THISPERIOD")
                            drMain.Item("TODATEPERCENTAGE") = drChange.Item("P_TODATE")
                            drMain.Item("THISPERIODAMOUNT") = drChange.Item("A_THISPERIOD")
                            drMain.Item("TODATEAMOUNT") = drChange.Item("A_TODATE")

                            cmdb = New SqlClient.SqlCommandBuilder(da)
                            da.Update(ds, "modified")


                            ' Counts billings for the same subcontractor and project dated after
                            ' this one's stored date. Task progress is overwritten only when the
                            ' count is zero, meaning this is the latest billing. So with an
                            ' earlier and a later billing, editing the earlier one gets a count of
                            ' 1 and leaves the task figures from the later one intact.
                            cmd.CommandText = "SELECT COUNT(*) FROM tblSubConBillingMaster WHERE TRANSDATE > @TRANSDATE AND SUBCON_INDEXER=@SUBCON_INDEXER AND PROJECT_INDEXER= @PROJECT_INDEXER"
                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("@TRANSDATE", tDate)
                            cmd.Parameters.AddWithValue("@SUBCON_INDEXER", Me.cboSubcontractors.EditValue)
                            cmd.Parameters.AddWithValue("@PROJECT_INDEXER", Me.cboProjects.EditValue)
                            oBilling = cmd.ExecuteScalar

                            If Not IsDBNull(oBilling) AndAlso Not IsNothing(oBilling) Then
                                If CShort(oBilling) = 0 Then
                                    cmd.CommandText = "UPDATE tblProjectsDetailsSubCon SET P_PREVIOUS=@P_PREVIOUS,P_THISPERIOD=@P_THISPERIOD,P_TODATE=@P_TODATE,A_PREVIOUS=@A_PREVIOUS,A_THISPERIOD=@A_THISPERIOD,A_TODATE=@A_TODATE WHERE INDEXER=@TASK_INDEXER"
                                    cmd.Parameters.Clear()
                                    cmd.Parameters.AddWithValue("@P_PREVIOUS", drChange.Item("P_PREVIOUS"))
                                    cmd.Parameters.AddWithValue("@P_THISPERIOD", drChange.Item("P_THISPERIOD"))
                                    cmd.Parameters.AddWithValue("@P_TODATE", drChange.Item("P_TODATE"))
                                    cmd.Parameters.AddWithValue("@A_PREVIOUS", drChange.Item("A_PREVIOUS"))
                                    cmd.Parameters.AddWithValue("@A_THISPERIOD", drChange.Item("A_THISPERIOD"))
                                    cmd.Parameters.AddWithValue("@A_TODATE", drChange.Item("A_TODATE"))

                                    cmd.Parameters.AddWithValue("@TASK_INDEXER", drChange.Item("TASK_INDEXER"))
                                    cmd.ExecuteNonQuery()
                                End If
                            End If
                        End If

                    End If

                Next

            End If

            ' Nothing is permanent until this commit. If an exception occurs first, the Catch path
            ' reaches con.Close, and closing a SqlConnection rolls back its pending transaction.
            trans.Commit()

            ' Clears the Modified state so the same edits are not applied again on the next save.
            tblDetail.AcceptChanges()
            MsgBox("Successfully updated", MsgBoxStyle.Information)
            ' Recording the key makes the next save update this master instead of inserting
            ' another.
            sIndexer = mIndexer
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            con.Close()
        End Try


    End Sub
    ''' <summary>
    ''' Loads a billing by its GUID string, fills the header controls from the master row, then
    ''' loads its lines through sprLoadSubConBillingUpdate into tblDetail.
    ''' </summary>
    Public Sub LoadData(ByVal sNo As String)
        Dim con As New SqlClient.SqlConnection(My.Settings.DBCONN)
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As New DataSet

        Try
            con.Open()
            da = New SqlClient.SqlDataAdapter("SELECT * FROM tblSubConBillingMaster WHERE CONVERT(VARCHAR(38),INDEXER) = @INDEXER", con)
            ' A Nothing argument becomes an empty string, which matches no master and ends in the
            ' "select a valid document" message.
            da.SelectCommand.Parameters.AddWithValue("@INDEXER", If(sNo, ""))
            da.Fill(ds, "master")
            Dim dt As DataTable, dr As DataRow

            dt = ds.Tables("master")
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                sIndexer = dr.Item("INDEXER").ToString
                ' Setting the subcontractor raises cboSubcontractors_EditValueChanged, which
                ' overwrites txtConforme. The stored CONFORME assigned further down must stay
                ' after this line to win.
                Me.cboSubcontractors.EditValue = dr.Item("SUBCON_INDEXER")
                Me.cboProjects.EditValue = dr.Item("PROJECT_INDEXER")

                ' These assignments convert Object to String. A DBNull in any of these columns
                ' raises an InvalidCastException, caught below, and leaves the form partly filled.
                Me.txtTransNo.Text = dr.Item("TRANSNO")
                Me.txtTransDate.EditValue = dr.Item("TRANSDATE")

                Me.txtTotalAmount.EditValue = dr.Item("TOTALAMOUNT")

                Me.txtRemarks.Text = dr.Item("REMARKS")

                Me.txtPreparedBy.Text = dr.Item("PREPAREDBY")
                Me.txtConfirmedAsToQuality.Text = dr.Item("CONFIRMEDBY")
                Me.txtRecommendingApproval.Text = dr.Item("RECOMMENDAPPROVAL")
                Me.txtConforme.Text = dr.Item("CONFORME")
                Me.txtHousekeepingAndSafety.Text = dr.Item("HOUSEKEEPINGSAFETY")
                Me.txtApprovedBy.Text = dr.Item("APPROVEDBY")
                Me.txtCheckedBy.Text = dr.Item("CHECKBY")
                Me.txtApprovedByAll.Text = dr.Item("APPROVEDBYALL")


                da = New SqlClient.SqlDataAdapter("sprLoadSubConBillingUpdate", con)
                da.SelectCommand.CommandType = CommandType.StoredProcedure
                da.SelectCommand.Parameters.AddWithValue("@BILL_INDEXER", dr.Item("INDEXER"))
                da.Fill(ds, "billing")

                tblDetail = ds.Tables("billing")
                GridControl1.DataSource = tblDetail.DefaultView


            Else
                MsgBox("Please select a valid document.", MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            con.Close()
        End Try

    End Sub

    Private Sub cboSubcontractors_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSubcontractors.EditValueChanged
        ' Conforme defaults to the subcontractor's display text on every selection change,
        ' including the ones made by cmdNew_Click and LoadData.
        Me.txtConforme.Text = cboSubcontractors.Text

    End Sub

    ''' <summary>
    ''' Delete proceeds in order: refuse if later billings exist, soft-delete the master, refuse if
    ''' a voucher is attached, restore task progress from the latest remaining billing or zero it,
    ''' then remove this billing's detail rows, all in one transaction.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If sIndexer.Length = 0 Then
            MsgBox("Please load a valid billing document and try again", MsgBoxStyle.Critical)
            Exit Sub
        End If


        Dim con As New SqlClient.SqlConnection(My.Settings.DBCONN)
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As New DataSet

        Dim cmd As New SqlClient.SqlCommand
        Dim cmdb As SqlClient.SqlCommandBuilder

        Dim trans As SqlClient.SqlTransaction
        Dim dt As DataTable
        Dim dr As DataRow, mIndexer As String = ""
        Dim oBilling As Object = Nothing, dtd As Date

        Try

            con.Open()
            trans = con.BeginTransaction
            cmd.Connection = con
            cmd.Transaction = trans

            cmd.CommandText = "SELECT COUNT(*) FROM tblSubConBillingMaster WHERE TRANSDATE > @TRANSDATE AND PROJECT_INDEXER = @PROJECT_INDEXER AND SUBCON_INDEXER = @SUBCON_INDEXER"
            cmd.Parameters.Clear()
            ' The check uses the form's date text and combo values, not the stored master, to find
            ' billings dated after this one. Any such billing blocks the delete, so deletes go
            ' from newest to oldest.
            cmd.Parameters.AddWithValue("@TRANSDATE", Me.txtTransDate.Text)
            cmd.Parameters.AddWithValue("@PROJECT_INDEXER", Me.cboProjects.EditValue.ToString)
            cmd.Parameters.AddWithValue("@SUBCON_INDEXER", Me.cboSubcontractors.EditValue.ToString)
            oBilling = cmd.ExecuteScalar
            If Not IsNothing(oBilling) AndAlso Not IsDBNull(oBilling) Then
                If CShort(oBilling) > 0 Then
                    MsgBox("Cannot continue, please delete latest billings.", MsgBoxStyle.Critical)
                    trans.Rollback()
                    Exit Sub
                End If

            End If

            da = New SqlClient.SqlDataAdapter("SELECT * FROM tblSubConBillingMaster WHERE CONVERT(VARCHAR(38),INDEXER) = @INDEXER AND DELFLAG=0", con)
            da.SelectCommand.Parameters.AddWithValue("@INDEXER", sIndexer)
            SetTransaction(da, trans)
            da.Fill(ds, "master")
            dt = ds.Tables("master")
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                mIndexer = dr.Item("INDEXER").ToString
                ' The flag is written before the voucher check. The rollback in that branch undoes
                ' it because the update ran inside the transaction.
                dr("DELFLAG") = True
                dr.Item("DELETEDBY") = sCURRENT_USER
                dr.Item("DELETEDDATE") = Today

                cmdb = New SqlClient.SqlCommandBuilder(da)
                da.Update(ds, "master")


                dtd = dr.Item("TRANSDATE")
                If Not IsDBNull(dr.Item("VOUCHER_INDEXER")) Then
                    MsgBox("Cannot continue, there is a voucher already assigned to this billing.", MsgBoxStyle.Critical)
                    trans.Rollback()
                    Exit Sub
                End If
            Else
                MsgBox("Cannot find document, please try again", MsgBoxStyle.Critical)
                trans.Rollback()
                Exit Sub
            End If

            ' The master was already flagged within this transaction, so this query no longer sees
            ' it and returns the next latest billing for the pair. ExecuteScalar gives Nothing
            ' when none remain.
            cmd.CommandText = "SELECT TOP 1 INDEXER FROM tblSubConBillingMaster WHERE PROJECT_INDEXER = @PROJECT_INDEXER AND SUBCON_INDEXER = @SUBCON_INDEXER AND DELFLAG=0 ORDER BY TRANSDATE DESC"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@PROJECT_INDEXER", Me.cboProjects.EditValue.ToString)
            cmd.Parameters.AddWithValue("@SUBCON_INDEXER", Me.cboSubcontractors.EditValue.ToString)
            Dim oLastBilling As Object = cmd.ExecuteScalar

            If IsNothing(oLastBilling) Then
                ' With no billing left, the tasks of this one go back to zero.
                cmd.CommandText = "UPDATE tblProjectsDetailsSubCon SET P_PREVIOUS=0,P_THISPERIOD=0,P_TODATE=0,A_PREVIOUS=0,A_THISPERIOD=0,A_TODATE=0 WHERE INDEXER IN (SELECT TASK_INDEXER FROM tblSubConBillingDetails WHERE MASTER_ID = @MASTER_ID)"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@MASTER_ID", mIndexer)
                cmd.ExecuteNonQuery()
            Else
                ' Each task listed in the remaining latest billing gets back that billing's stored
                ' percentages and amounts. Tasks that appear only in the deleted billing keep
                ' their current values.
                da = New SqlClient.SqlDataAdapter("SELECT * FROM tblSubConBillingDetails WHERE MASTER_ID = @MASTER_ID", con)
                da.SelectCommand.Parameters.AddWithValue("@MASTER_ID", oLastBilling.ToString)
                SetTransaction(da, trans)
                da.Fill(ds, "details")
                For Each drD As DataRow In ds.Tables("details").Rows
                    cmd.CommandText = "UPDATE tblProjectsDetailsSubCon SET P_PREVIOUS=@P_PREVIOUS,P_THISPERIOD=@P_THISPERIOD,P_TODATE=@P_TODATE,A_PREVIOUS=@A_PREVIOUS,A_THISPERIOD=@A_THISPERIOD,A_TODATE=@A_TODATE WHERE INDEXER=@TASK_INDEXER"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@P_PREVIOUS", drD.Item("PREVPERCENTAGE"))
                    cmd.Parameters.AddWithValue("@P_THISPERIOD", drD.Item("THISPERIODPERCENTAGE"))
                    cmd.Parameters.AddWithValue("@P_TODATE", drD.Item("TODATEPERCENTAGE"))
                    cmd.Parameters.AddWithValue("@A_PREVIOUS", drD.Item("PREVAMOUNT"))
                    cmd.Parameters.AddWithValue("@A_THISPERIOD", drD.Item("THISPERIODAMOUNT"))
                    cmd.Parameters.AddWithValue("@A_TODATE", drD.Item("TODATEAMOUNT"))

                    cmd.Parameters.AddWithValue("@TASK_INDEXER", drD.Item("TASK_INDEXER"))
                    cmd.ExecuteNonQuery()
                Next
            End If

            ' Detail rows are removed only after the zeroing subquery above has read their
            ' TASK_INDEXER values; reversing the order would leave that subquery with nothing to
            ' match.
            cmd.CommandText = "DELETE FROM tblSubConBillingDetails WHERE MASTER_ID = @MASTER_ID"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@MASTER_ID", mIndexer)
            cmd.ExecuteNonQuery()

            trans.Commit()

            MsgBox("Successfully deleted.", MsgBoxStyle.Information)
            ' Resets the form, clearing sIndexer so the deleted document cannot be saved or
            ' deleted again from this screen.
            Me.cmdNew.PerformClick()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            con.Close()
        End Try

    End Sub

    ''' <summary>
    ''' F2 opens the lookup dialog, which talks back through the shared currLookup, sReturn_Indexer
    ''' and sReturn_Name. The return values are cleared first, so a lookup closed without a choice
    ''' leaves sReturn_Indexer empty and nothing is loaded.
    ''' </summary>
    Private Sub txtTransNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTransNo.KeyUp
        If e.KeyCode = Keys.F2 Then
            currLookup = LookupType.SUBCONBILLINGLookup
            sReturn_Indexer = ""
            sReturn_Name = ""
            Dim frm As New frmLookup
            frm.StartPosition = FormStartPosition.CenterScreen
            frm.ShowDialog()
            If sReturn_Indexer.Length > 0 Then
                LoadData(sReturn_Indexer)
            End If
        End If
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click


    End Sub
End Class
