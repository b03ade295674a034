' Saves a construction project record from the form in one SQL Server transaction, together with
' its holiday and weather days and its linked item warehouse. cmdSave_Click first validates the
' inputs and then checks that no other project uses the same contract name. It then inserts or
' updates the tblProjectsMaster row and replays the added, modified and deleted rows of tblHoliday
' and tblWeather against tblProjectHolidayWeather. For each of those rows it calls stored
' procedures that adjust task durations by event date. A new project also gets a warehouse with
' copied transaction number series, and the transaction is committed before the local change
' tracking is cleared.
Imports System.Data.SqlClient
Partial Public Class frmProject
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles the Save button by checking the inputs and then writing the project in a single
    ''' transaction, using the form-level sIndexer to choose between insert and update.
    ''' </summary>
    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        ' The checks run in order and only the first failing one is reported, so nothing is
        ' written. Projected profit must be strictly positive, while the duration and price checks
        ' reject only zero.
        If txtClient.Text.Length = 0 Then
            MsgBox("Please select a valid client/customer", MsgBoxStyle.Critical)
        ElseIf txtContractName.Text.Length = 0 Then
            MsgBox("Please input a valid contract name", MsgBoxStyle.Critical)
        ElseIf txtLocation.Text.Length = 0 Then
            MsgBox("Please input a valid location", MsgBoxStyle.Critical)
        ElseIf txtNoOfDays.EditValue = 0 Then
            MsgBox("Please input a valid duration for this project", MsgBoxStyle.Critical)
        ElseIf chkFinished.Checked = True Then
            MsgBox("Cannot modify this project, it is already finished.", MsgBoxStyle.Information)
        ElseIf txtContractPrice.EditValue = 0 Then
            MsgBox("Please input a valid contract price", MsgBoxStyle.Information)
        ElseIf txtProjectedProfit.EditValue <= 0 Then
            MsgBox("Please input a valid projected profit amount", MsgBoxStyle.Critical)
        Else
            Dim Con As New SqlConnection(My.Settings.DBCONN)
            Dim ds As New DataSet
            ' Holds the INDEXER of the project being saved, either the existing key or a fresh
            ' GUID. It is used as MASTER_ID for event rows and as PROJECT_INDEXER for the stored
            ' procedures and the warehouse.
            Dim sIndexer2 As String = ""
            Try
                Con.Open()
                ' Every statement below runs on this one transaction, so the project, events and
                ' warehouse are committed together or not at all.
                Dim tr As SqlTransaction = Con.BeginTransaction
                ' One shared command object is reused for every ad hoc statement. Each use clears
                ' its parameters first, because the SQL text and parameter names change between
                ' statements.
                Dim cmd As New SqlCommand
                cmd.Connection = Con
                cmd.Transaction = tr
                Dim ad As New SqlDataAdapter("select * from tblProjectsMaster where CONTRACTNAME = @CONTRACTNAME", Con)
                ad.SelectCommand.Parameters.AddWithValue("@CONTRACTNAME", txtContractName.Text)
                ' Each adapter is handed to SetTransaction with tr before Fill. SqlClient rejects
                ' commands on a connection with a pending local transaction unless they carry that
                ' transaction.
                SetTransaction(ad, tr)
                ad.Fill(ds, "master")
                Dim tbl As DataTable = ds.Tables("master")
                Dim dr As DataRow
                Dim bb As SqlCommandBuilder
                If tbl.Rows.Count > 0 Then
                    ' A contract name match is accepted only when it is the project currently
                    ' being edited. For example, if sIndexer is "X" and the found row's INDEXER is
                    ' "X", the save continues. If the row's INDEXER is "Y", the transaction is
                    ' rolled back and control jumps to EndSub.
                    If tbl.Rows(0)("INDEXER").ToString = sIndexer Then

                    Else
                        MsgBox("Contract name already exists", MsgBoxStyle.Critical)
                        tr.Rollback()
                        GoTo EndSub
                    End If
                End If
                ' Looks up the project by its key, comparing INDEXER as text against sIndexer. An
                ' empty sIndexer matches no row, which sends a new project into the insert branch
                ' below.
                ad = New SqlDataAdapter("select * from tblProjectsMaster where CAST(INDEXER  AS VARCHAR(38))= @INDEXER", Con)
                ad.SelectCommand.Parameters.AddWithValue("@INDEXER", If(sIndexer, ""))
                SetTransaction(ad, tr)
                ' The earlier "master" table is removed so this Fill builds a fresh table holding
                ' only the key lookup's rows, instead of merging them into the contract name
                ' results.
                ds.Tables.Remove("master")
                ad.Fill(ds, "master")
                tbl = ds.Tables("master")
                If tbl.Rows.Count > 0 Then
                    dr = tbl.Rows(0)
                    dr("ACTIVE") = chkActive.Checked
                    dr("FINISHED") = chkFinished.Checked
                    sIndexer2 = dr("INDEXER").ToString
                Else
                    ' New project: a GUID key is created, the row is tied to the current company,
                    ' and it starts active and unfinished regardless of the checkboxes.
                    dr = tbl.NewRow

                    sIndexer2 = System.Guid.NewGuid.ToString
                    dr("INDEXER") = sIndexer2
                    dr("BRANCH_INDEXER") = oCURRENT_COMPANY
                    dr("ACTIVE") = True
                    dr("FINISHED") = False

                End If
                dr("CONTRACTPRICE") = txtContractPrice.EditValue
                dr("PROJECTTYPE_INDEXER") = cbProjectType.EditValue
                dr("PROJECT_CODE") = txtProjectCode.EditValue
                dr("CUSTOMER_INDEXER") = txtClient.EditValue
                dr("TRANSDATE") = txtDate.EditValue
                dr("CONTRACTNAME") = txtContractName.Text
                dr("LOCATION") = txtLocation.Text
                dr("DURATION") = txtNoOfDays.EditValue
                dr("REMARKS") = txtRemarks.Text
                dr("EMPLOYER_INDEXER") = cbSupervisor.EditValue
                dr("BIDDATE") = txtBidDate.EditValue
                dr("LENGTH") = txtLength.Text
                dr("WIDTH") = txtWidth.Text
                dr("PROJECTED_PROFIT") = txtProjectedProfit.EditValue
                dr("LEVELS") = txtLevels.EditValue
                dr("STARTDATE") = txtStartDate.EditValue
                dr("SUN") = chkSunday.Checked
                dr("MON") = chkMonday.Checked
                dr("TUE") = chkTuesday.Checked
                dr("WED") = chkWednesday.Checked
                dr("THU") = chkThursday.Checked
                dr("FRI") = chkFriday.Checked
                dr("SAT") = chkSaturday.Checked
                Dim tblChanges As DataTable
                ' Only a new row needs adding. An existing row was edited in place and is already
                ' in the Modified state, so ad.Update writes it as an UPDATE.
                If tbl.Rows.Count = 0 Then tbl.Rows.Add(dr)
                ' The command builder derives its INSERT and UPDATE statements from the key lookup
                ' adapter held in ad, so ad must not be reassigned before this Update.
                bb = New SqlCommandBuilder(ad)
                ad.Update(ds, "master")

                ' GetChanges returns Nothing when the table has no rows in the requested state,
                ' which is why every block is guarded by IsNothing.
                tblChanges = tblHoliday.GetChanges(DataRowState.Added)
                If Not IsNothing(tblChanges) Then
                    For Each r As DataRow In tblChanges.Rows
                        cmd.CommandType = CommandType.Text
                        ' The event type is written as a fixed literal, which separates holiday
                        ' rows from weather rows in the same table.
                        cmd.CommandText = "INSERT INTO tblProjectHolidayWeather(INDEXER,MASTER_ID,DESCRIPTION,EVENT_DATE,EVENT_TYPE)  VALUES(@INDEXER,@MASTER_ID,@DESCRIPTION,@EVENT_DATE,'HOLIDAY')"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@INDEXER", r("INDEXER"))
                        cmd.Parameters.AddWithValue("@MASTER_ID", sIndexer2)
                        cmd.Parameters.AddWithValue("@DESCRIPTION", r("DESCRIPTION"))
                        cmd.Parameters.AddWithValue("@EVENT_DATE", r("EVENT_DATE"))
                        cmd.ExecuteNonQuery()

                        ' After each added date is stored, task durations for the project are
                        ' increased for that date.
                        cmd.CommandText = "sprProjectIncreaseTaskDuration"
                        cmd.CommandType = CommandType.StoredProcedure
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@PROJECT_INDEXER", sIndexer2)
                        cmd.Parameters.AddWithValue("@EVENTDATE", r("EVENT_DATE"))
                        cmd.ExecuteNonQuery()
                    Next
                End If

                ' A changed holiday is handled in three steps: write the new description and date,
                ' undo the duration effect of the original date, then apply the effect of the new
                ' date. Undoing first keeps the old date from being counted twice.
                tblChanges = tblHoliday.GetChanges(DataRowState.Modified)
                If Not IsNothing(tblChanges) Then
                    For Each r As DataRow In tblChanges.Rows
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = "UPDATE tblProjectHolidayWeather SET DESCRIPTION=@DESCRIPTION,EVENT_DATE=@EVENT_DATE WHERE INDEXER=@INDEXER"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@INDEXER", r("INDEXER"))
                        cmd.Parameters.AddWithValue("@DESCRIPTION", r("DESCRIPTION"))
                        cmd.Parameters.AddWithValue("@EVENT_DATE", r("EVENT_DATE"))
                        cmd.ExecuteNonQuery()

                        cmd.CommandText = "sprProjectRestoreTaskDuration"
                        cmd.CommandType = CommandType.StoredProcedure
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@PROJECT_INDEXER", sIndexer2)
                        ' The Original version provides the date as loaded or last accepted. For
                        ' example, moving a holiday from the 10th to the 12th restores for the
                        ' 10th and then increases for the 12th.
                        cmd.Parameters.AddWithValue("@ORIGDATE", r("EVENT_DATE", DataRowVersion.Original))
                        cmd.ExecuteNonQuery()

                        cmd.CommandText = "sprProjectIncreaseTaskDuration"
                        cmd.CommandType = CommandType.StoredProcedure
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@PROJECT_INDEXER", sIndexer2)
                        cmd.Parameters.AddWithValue("@EVENTDATE", r("EVENT_DATE"))
                        cmd.ExecuteNonQuery()

                    Next
                End If

                ' For deleted holidays the row is removed and the original date's duration effect
                ' is undone, with no increase afterwards.
                tblChanges = tblHoliday.GetChanges(DataRowState.Deleted)
                If Not IsNothing(tblChanges) Then
                    For Each r As DataRow In tblChanges.Rows
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = "DELETE FROM tblProjectHolidayWeather WHERE INDEXER=@INDEXER"
                        cmd.Parameters.Clear()
                        ' A deleted DataRow cannot be read through its Current version, so both
                        ' the key and the date are taken from the Original version.
                        cmd.Parameters.AddWithValue("@INDEXER", r("INDEXER", DataRowVersion.Original))
                        cmd.ExecuteNonQuery()

                        cmd.CommandText = "sprProjectRestoreTaskDuration"
                        cmd.CommandType = CommandType.StoredProcedure
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@PROJECT_INDEXER", sIndexer2)
                        cmd.Parameters.AddWithValue("@ORIGDATE", r("EVENT_DATE", DataRowVersion.Original))
                        cmd.ExecuteNonQuery()
                    Next
                End If
                ' Weather days follow the same add, modify and delete sequence as holidays, tagged
                ' with the WEATHER event type.
                tblChanges = tblWeather.GetChanges(DataRowState.Added)
                If Not IsNothing(tblChanges) Then
                    For Each r As DataRow In tblChanges.Rows
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = "INSERT INTO tblProjectHolidayWeather(INDEXER,MASTER_ID,DESCRIPTION,EVENT_DATE,EVENT_TYPE)  VALUES(@INDEXER,@MASTER_ID,@DESCRIPTION,@EVENT_DATE,'WEATHER')"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@INDEXER", r("INDEXER"))
                        cmd.Parameters.AddWithValue("@MASTER_ID", sIndexer2)
                        cmd.Parameters.AddWithValue("@DESCRIPTION", r("DESCRIPTION"))
                        cmd.Parameters.AddWithValue("@EVENT_DATE", r("EVENT_DATE"))
                        cmd.ExecuteNonQuery()

                        cmd.CommandText = "sprProjectIncreaseTaskDuration"
                        cmd.CommandType = CommandType.StoredProcedure
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@PROJECT_INDEXER", sIndexer2)
                        cmd.Parameters.AddWithValue("@EVENTDATE", r("EVENT_DATE"))
                        cmd.ExecuteNonQuery()
                    Next
                End If

                tblChanges = tblWeather.GetChanges(DataRowState.Modified)
                If Not IsNothing(tblChanges) Then
                    For Each r As DataRow In tblChanges.Rows
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = "UPDATE tblProjectHolidayWeather SET DESCRIPTION=@DESCRIPTION,EVENT_DATE=@EVENT_DATE WHERE INDEXER=@INDEXER"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@INDEXER", r("INDEXER"))
                        cmd.Parameters.AddWithValue("@DESCRIPTION", r("DESCRIPTION"))
                        cmd.Parameters.AddWithValue("@EVENT_DATE", r("EVENT_DATE"))
                        cmd.ExecuteNonQuery()

                        cmd.CommandText = "sprProjectRestoreTaskDuration"
                        cmd.CommandType = CommandType.StoredProcedure
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@PROJECT_INDEXER", sIndexer2)
                        cmd.Parameters.AddWithValue("@ORIGDATE", r("EVENT_DATE", DataRowVersion.Original))
                        cmd.ExecuteNonQuery()

                        cmd.CommandText = "sprProjectIncreaseTaskDuration"
                        cmd.CommandType = CommandType.StoredProcedure
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@PROJECT_INDEXER", sIndexer2)
                        cmd.Parameters.AddWithValue("@EVENTDATE", r("EVENT_DATE"))
                        cmd.ExecuteNonQuery()

                    Next
                End If

                ' Removes deleted weather rows and undoes their original dates' duration effect,
                ' reading from the Original version as for holidays.
                tblChanges = tblWeather.GetChanges(DataRowState.Deleted)
                If Not IsNothing(tblChanges) Then
                    For Each r As DataRow In tblChanges.Rows
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = "DELETE FROM tblProjectHolidayWeather WHERE INDEXER=@INDEXER"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@INDEXER", r("INDEXER", DataRowVersion.Original))
                        cmd.ExecuteNonQuery()

                        cmd.CommandText = "sprProjectRestoreTaskDuration"
                        cmd.CommandType = CommandType.StoredProcedure
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@PROJECT_INDEXER", sIndexer2)
                        cmd.Parameters.AddWithValue("@ORIGDATE", r("EVENT_DATE", DataRowVersion.Original))
                        cmd.ExecuteNonQuery()
                    Next
                End If
                ' An empty sIndexer means the project did not exist before this save, so a
                ' warehouse is created for it. Otherwise the existing linked warehouse is renamed
                ' to match.
                If sIndexer.Length = 0 Then
                    ad = New SqlDataAdapter("select * from tblItemWarehouses where COMPANY_INDEXER = @COMPANY_INDEXER", Con)
                    ad.SelectCommand.Parameters.AddWithValue("@COMPANY_INDEXER", oCURRENT_COMPANY)
                    SetTransaction(ad, tr)
                    ad.Fill(ds, "wh")
                    tbl = ds.Tables("wh")
                    ' From here dr refers to the new warehouse row, not the project row. Later
                    ' uses of dr("INDEXER") therefore give the warehouse key.
                    dr = tbl.NewRow
                    dr("INDEXER") = System.Guid.NewGuid.ToString
                    dr("COMPANY_INDEXER") = oCURRENT_COMPANY
                    dr("WAREHOUSENAME") = txtContractName.Text
                    dr("WAREHOUSELOCATION") = txtLocation.Text
                    dr("CONTACTPERSON") = "-"
                    dr("CONTACTNUMBER") = "-"
                    dr("ACTIVE") = True
                    dr("IS_PROJECT") = True
                    dr("PROJECT_INDEXER") = sIndexer2
                    dr("IS_PROFIT_CENTER") = True
                    tbl.Rows.Add(dr)
                    ' Takes whichever single warehouse row the server returns first, and uses its
                    ' transaction number setup as the template for the new warehouse.
                    Dim adItemWarehouse As New SqlDataAdapter("select top 1 INDEXER,COMPANY_INDEXER " & _
                                                              "FROM tblItemWarehouses", Con)
                    SetTransaction(adItemWarehouse, tr)
                    ' Any leftover table from an earlier Fill is removed so the template is read
                    ' fresh.
                    If ds.Tables.Contains("WH1") Then ds.Tables.Remove("WH1")
                    adItemWarehouse.Fill(ds, "WH1")
                    Dim tblItemWarehouse As DataTable = ds.Tables("WH1")
                    If tblItemWarehouse.Rows.Count > 0 Then
                        Dim adTranNo As New SqlDataAdapter("select * from tblTransactionNumbers where BRANCH_INDEXER = @BRANCH_INDEXER" & _
                                                           " and WAREHOUSE_INDEXER = @WAREHOUSE_INDEXER", Con)
                        adTranNo.SelectCommand.Parameters.AddWithValue("@BRANCH_INDEXER", tblItemWarehouse.Rows(0)("COMPANY_INDEXER").ToString)
                        adTranNo.SelectCommand.Parameters.AddWithValue("@WAREHOUSE_INDEXER", tblItemWarehouse.Rows(0)("INDEXER").ToString)
                        SetTransaction(adTranNo, tr)
                        If ds.Tables.Contains("TRANS") Then ds.Tables.Remove("TRANS")
                        adTranNo.Fill(ds, "TRANS")
                        Dim tblTransaction As DataTable = ds.Tables("TRANS")
                        ' Each template series is copied for the new warehouse under a new GUID
                        ' and the current company, with LASTNO set to 1 and ACTIVE set to 1.
                        For Each drTran As DataRow In tblTransaction.Rows
                            cmd.Parameters.Clear()
                            cmd.CommandType = CommandType.Text
                            cmd.CommandText = "INSERT INTO tblTransactionNumbers(INDEXER,DOCTYPE," & _
                                              "DESCRIPTION,GROUPS,CHARINDEX,CHARSEPARATOR," & _
                                              "LASTNO,BRANCH_INDEXER,WAREHOUSE_INDEXER,ACTIVE) VALUES" & _
                                              "(@INDEXER,@DOCTYPE,@DESCRIPTION," & _
                                              "@GROUPS,@CHARINDEX,@CHARSEPARATOR,@LASTNO,@BRANCH_INDEXER,@WAREHOUSE_INDEXER,1)"
                            cmd.Parameters.AddWithValue("@INDEXER", System.Guid.NewGuid.ToString)
                            cmd.Parameters.AddWithValue("@DOCTYPE", drTran("DOCTYPE"))
                            cmd.Parameters.AddWithValue("@DESCRIPTION", drTran("DESCRIPTION"))
                            cmd.Parameters.AddWithValue("@GROUPS", drTran("GROUPS"))
                            cmd.Parameters.AddWithValue("@CHARINDEX", drTran("CHARINDEX"))
                            cmd.Parameters.AddWithValue("@CHARSEPARATOR", drTran("CHARSEPARATOR"))
                            cmd.Parameters.AddWithValue("@LASTNO", 1)
                            cmd.Parameters.AddWithValue("@BRANCH_INDEXER", oCURRENT_COMPANY)
                            cmd.Parameters.AddWithValue("@WAREHOUSE_INDEXER", dr("INDEXER"))
                            cmd.ExecuteNonQuery()
                        Next
                    End If
                    ' The warehouse row is written only after its transaction number rows have
                    ' been inserted. Both happen inside tr, so neither is visible unless the whole
                    ' save commits.
                    bb = New SqlCommandBuilder(ad)
                    ad.Update(ds, "wh")

                    cmd.Parameters.Clear()
                    ' Run once the new warehouse exists, with the new warehouse key as its only
                    ' parameter.
                    cmd.CommandText = "sprUpdateItemNewQuantity"
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@WAREHOUSE_INDEXER", dr("INDEXER"))
                    cmd.ExecuteNonQuery()
                Else
                    ' Existing project: every warehouse linked through PROJECT_INDEXER takes the
                    ' current contract name and location.
                    cmd.Parameters.Clear()
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "UPDATE tblItemWarehouses SET WAREHOUSENAME=@WAREHOUSENAME,WAREHOUSELOCATION = @WAREHOUSELOCATION " & _
                                      "WHERE PROJECT_INDEXER=@PROJECT_INDEXER "
                    cmd.Parameters.AddWithValue("@WAREHOUSENAME", txtContractName.Text)
                    cmd.Parameters.AddWithValue("@WAREHOUSELOCATION", txtLocation.Text)
                    cmd.Parameters.AddWithValue("@PROJECT_INDEXER", sIndexer2)
                    cmd.ExecuteNonQuery()
                End If

                ' sIndexer is updated only after a successful commit, so a later save on this form
                ' updates the same project instead of inserting another.
                tr.Commit()
                sIndexer = sIndexer2
                MsgBox("Successfully saved", MsgBoxStyle.Information)
                ' Change tracking is cleared only after commit, so the next save does not resend
                ' these event rows. A failed save keeps the pending changes, so they can be saved
                ' again.
                tblWeather.AcceptChanges()
                tblHoliday.AcceptChanges()
' Reached from the duplicate contract name branch, which skips the commit, the success message and
' AcceptChanges.
EndSub:
            Catch ex As Exception
                ' Any failure is shown in full, and tr is not committed for that save.
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
            Finally
                ' Runs on every path, including the jump to EndSub, so the connection is always
                ' closed.
                Con.Close()
            End Try
        End If
    End Sub
End Class
