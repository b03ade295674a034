' Builds, saves and prints a project material request. On load the form fills the unit-of-measure
' and project lists, loads an empty-project materials table from the stored procedure, and then
' resets itself through cmdNew. Picking a project refills the task list, and Load refills
' tblMaterials for the chosen project and task. Grid edits and the unit-measure popup keep each
' row's approved quantity, unit price and estimated amount in step. Save writes one master row and
' its detail rows in a single SQL transaction, and stores the master INDEXER in sCurrentIndexer,
' which blocks a second save and enables printing until New clears it.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports PrinterLibrary.Printer
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns

Public Class frmRequest
    Const doc As DOCTYPE = DOCTYPE.Requests
    ''' <summary>
    ''' INDEXER of the master row saved in this session, or empty if none has been saved. A
    ''' non-empty value makes cmdSave refuse and lets cmdPrint open the report; cmdNew empties it
    ''' again.
    ''' </summary>
    Dim sCurrentIndexer As String = ""
    ''' <summary>
    ''' Item INDEXER whose unit measures were last loaded into the popup list. Reopening the popup
    ''' on a row with the same item skips the database refill.
    ''' </summary>
    Dim sPrevSTKREF As String = ""
    ''' <summary>
    ''' Material rows bound to the grid. Each load replaces this table, frmLookup receives the same
    ''' reference, and cmdSave copies its rows into the details table.
    ''' </summary>
    Dim tblMaterials As DataTable

    Private Sub frmRequest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.TblItemUnitMeasuresTableAdapter.Fill(Me.UNITMEASURE.tblItemUnitMeasures)

        Me.SprLoadProjectsAllTableAdapter.Fill(Me.PROJECTS_ALL.sprLoadProjectsAll, oCURRENT_COMPANY)

        Dim sqlconn As New SqlConnection(My.Settings.DBCONN)
        Dim sqlda As SqlDataAdapter
        Dim ds As New DataSet

        Try

            sqlconn.Open()

            ' Passing DBNull for MASTER_ID gives the grid a table with the columns that the cell
            ' handlers and the save loop read, before any project is chosen.
            sqlda = New SqlDataAdapter("sprloadProjectMaterialSection_REQNew", sqlconn)

            sqlda.SelectCommand.CommandType = CommandType.StoredProcedure
            sqlda.SelectCommand.Parameters.AddWithValue("@MASTER_ID", DBNull.Value)

            sqlda.Fill(ds, "req")

            tblMaterials = ds.Tables("req")

            gridMaterial.DataSource = tblMaterials.DefaultView

        Catch ex As Exception
            ' Errors are only shown to the user, and the connection is closed in Finally either
            ' way. If this happens, tblMaterials stays Nothing.
            MsgBox(ex.ToString, MsgBoxStyle.Critical)

        Finally
            sqlconn.Close()

        End Try
        ' cmdNew runs only after the table load, so it can clear the table's rows and set the
        ' header defaults.
        cmdNew.PerformClick()

    End Sub

    Private Sub txtProject_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProject.EditValueChanged
        ' The task list depends on the project. With an empty project box, the list is filled with
        ' Nothing as the project key.
        If txtProject.Text.Length > 0 Then
            Me.SprLoadTaskNamesMiniTableAdapter.Fill(Me.TASKNAMES_MINI.sprLoadTaskNamesMini, txtProject.EditValue)
        Else
            Me.SprLoadTaskNamesMiniTableAdapter.Fill(Me.TASKNAMES_MINI.sprLoadTaskNamesMini, Nothing)
        End If
    End Sub


    ''' <summary>
    ''' Starts a new request: it clears the header fields and the material rows. Emptying
    ''' sCurrentIndexer is what allows cmdSave to run again.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        txtProject.EditValue = DBNull.Value
        txtDate.EditValue = Today.Date
        txtTransNo.Text = "New"
        txtRemarks.Text = ""
        sCurrentIndexer = ""

        txtRequestedBy.Text = ""
        txtRecommendedBy.Text = ""
        txtRequestTo.Text = ""


        ' tblMaterials is still Nothing when the first load failed. AcceptChanges after Clear
        ' leaves no pending changes in the emptied table.
        If Not IsNothing(tblMaterials) Then
            tblMaterials.Rows.Clear()
            tblMaterials.AcceptChanges()

        End If

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoad.Click
        ' A project and a task are both required to load that task's materials. Otherwise the
        ' table is reloaded with a null project, so both branches discard any rows already in the
        ' grid.
        If txtProject.Text.Length > 0 AndAlso cboTasks.Text.Length > 0 Then
            Dim sqlconn As New SqlConnection(My.Settings.DBCONN)
            Dim sqlda As SqlDataAdapter
            Dim ds As New DataSet

            Try

                sqlconn.Open()

                sqlda = New SqlDataAdapter("sprloadProjectMaterialSection_REQNew", sqlconn)

                sqlda.SelectCommand.CommandType = CommandType.StoredProcedure
                sqlda.SelectCommand.Parameters.AddWithValue("@MASTER_ID", txtProject.EditValue)
                sqlda.SelectCommand.Parameters.AddWithValue("@TASKS_INDEXER", cboTasks.EditValue)

                sqlda.Fill(ds, "req")

                tblMaterials = ds.Tables("req")

                gridMaterial.DataSource = tblMaterials.DefaultView

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)

            Finally
                sqlconn.Close()

            End Try
        Else
            Dim sqlconn As New SqlConnection(My.Settings.DBCONN)
            Dim sqlda As SqlDataAdapter
            Dim ds As New DataSet

            Try

                sqlconn.Open()

                sqlda = New SqlDataAdapter("sprloadProjectMaterialSection_REQNew", sqlconn)

                sqlda.SelectCommand.CommandType = CommandType.StoredProcedure
                sqlda.SelectCommand.Parameters.AddWithValue("@MASTER_ID", DBNull.Value)
                sqlda.Fill(ds, "req")

                tblMaterials = ds.Tables("req")

                gridMaterial.DataSource = tblMaterials.DefaultView

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)

            Finally
                sqlconn.Close()

            End Try
        End If
    End Sub

    Private Sub lnkAddItem_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAddItem.LinkClicked
        ' The lookup needs both keys below, so it is refused until a project and a task are
        ' chosen.
        If txtProject.Text.Length = 0 Then
            MsgBox("Please select a valid project.", MsgBoxStyle.Critical)
            Return
        End If
        If cboTasks.Text.Length = 0 Then
            MsgBox("Please select a valid task.", MsgBoxStyle.Critical)
            Return
        End If

        ' currLookup is set before frmLookup is created so the lookup form can read which lookup
        ' to show.
        currLookup = LookupType.PROJECTREQUESTLookupItem
        Dim frm As New frmLookup

        frm.oCurrentTask = cboTasks.EditValue
        frm.PROJECT_INDEXER = txtProject.EditValue

        ' The lookup form gets the same DataTable instance that the grid shows, not a copy of its
        ' rows.
        frm.tblInfo = tblMaterials
        frm.ShowDialog()
    End Sub

    Private Sub lnkRemoveItem_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkRemoveItem.LinkClicked
        ' Removed rows are left in the Deleted state or dropped from tblMaterials, and the save
        ' loop skips Deleted rows.
        Me.BandedGridView1.DeleteSelectedRows()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If txtProject.Text.Length = 0 Then
            MsgBox("Please select a valid project", MsgBoxStyle.Critical)
            Return
        End If
        ' After a save, another click would write a second request, so the user must press New
        ' first.
        If sCurrentIndexer.Length > 0 Then
            MsgBox("Please select new transaction and try again", MsgBoxStyle.Information)
            Return
        End If
        Dim sqlconn As New SqlConnection(My.Settings.DBCONN)
        Dim sqlda As SqlDataAdapter
        Dim ds As New DataSet
        Dim dtMaster As DataTable
        Dim drMaster As DataRow
        Dim sid As String = ""
        Dim cb As SqlCommandBuilder
        Dim dt As DataTable
        Dim dr As DataRow
        Dim sqltrans As SqlTransaction

        Try
            sqlconn.Open()
            ' The number generation, the master insert and the detail inserts share this
            ' transaction. Commit is reached only after all of them succeed.
            sqltrans = sqlconn.BeginTransaction

            ' The generated number replaces "New" in the text box before anything is written, and
            ' it stays there even if the save later fails.
            txtTransNo.Text = GenerateCode(sqlconn, sqltrans, DOCTYPE.Requests, True)


            ' This select does two jobs. It checks whether a master with this number already
            ' exists in the branch, and it gives SqlCommandBuilder the table schema for the
            ' INSERT.
            sqlda = New SqlDataAdapter("select * from tblRequestsMaster where TRANSNO = @TRANSNO AND BRANCH_INDEXER=@BRANCH_INDEXER", sqlconn)
            sqlda.SelectCommand.Parameters.AddWithValue("@TRANSNO", txtTransNo.Text)
            sqlda.SelectCommand.Parameters.AddWithValue("@BRANCH_INDEXER", oCURRENT_COMPANY.ToString)
            SetTransaction(sqlda, sqltrans)
            sqlda.Fill(ds, "master")
            dtMaster = ds.Tables("master")


            ' A new master starts with APPROVED and DISAPPROVED both False and records
            ' CURRENT_USER as the preparer.
            If dtMaster.Rows.Count = 0 Then
                drMaster = dtMaster.NewRow
                drMaster("INDEXER") = Guid.NewGuid.ToString
                sid = drMaster("INDEXER").ToString
                drMaster("TRANSDATE") = txtDate.Text
                drMaster("TRANSNO") = txtTransNo.Text
                drMaster("PROJECT_INDEXER") = txtProject.EditValue
                drMaster("REMARKS") = txtRemarks.Text
                drMaster("PREPAREDBY_INDEXER") = CURRENT_USER
                drMaster("APPROVED") = False
                drMaster("DISAPPROVED") = False
                drMaster("BRANCH_INDEXER") = oCURRENT_COMPANY

                drMaster("REQUESTEDBY") = txtRequestedBy.Text
                drMaster("RECOMMENDEDBY") = txtRecommendedBy.Text
                drMaster("REQUESTTO") = txtRequestTo.Text
                dtMaster.Rows.Add(drMaster)
            End If

            ' The command builder creates the INSERT from the select above, so it must exist
            ' before Update is called.
            cb = New SqlCommandBuilder(sqlda)
            sqlda.Update(ds, "master")

            Dim d As DataTable = tblMaterials
            If Not IsNothing(d) Then
                ' Selecting by the new master id gives an empty table with the details schema, and
                ' new rows are appended to it.
                sqlda = New SqlDataAdapter("select * from tblRequestsDetails where master_id = @MASTER_ID", sqlconn)
                sqlda.SelectCommand.Parameters.AddWithValue("@MASTER_ID", sid)
                SetTransaction(sqlda, sqltrans)
                sqlda.Fill(ds, "materials")
                dt = ds.Tables("materials")
                ' Counter for saved rows only; it becomes each detail row's SEQNO.
                Dim i As Int16 = 1
                For Each row As DataRow In d.Rows

                    ' Only rows with a positive requested quantity are saved, and SEQNO counts
                    ' saved rows only. Requests of 5, 0 and 2 become SEQNO 1 and 2. Rows removed
                    ' with Remove Item are skipped.
                    If row.RowState <> DataRowState.Deleted AndAlso row("REQUEST") > 0 Then
                        dr = dt.NewRow
                        dr("INDEXER") = Guid.NewGuid.ToString
                        dr("MASTER_ID") = sid
                        ' REF_INDEXER keeps the INDEXER of the source material row.
                        dr("REF_INDEXER") = row("INDEXER")
                        dr("DESCRIPTION") = row("DESCRIPTION")
                        dr("UNITMEASURE") = row("UNITMEASURE")
                        dr("BUDGET") = row("BUDGET")
                        dr("ACTUAL") = row("ACTUAL")
                        dr("REQUEST") = row("REQUEST")
                        dr("REMARKS") = ""
                        dr("TYPE") = "Materials"
                        dr("SEQNO") = i
                        dr("BUDGET_QUANTITY") = row("BUDGET")
                        dr("QUANTITY_RECEIVED") = row("TOTALRECEIVED")
                        dr("ONPO") = row("TOTALORDERED")
                        dr("INTRANSIT") = row("TOTALTRANSFER")
                        dr("INVENTORYONHAND") = row("ONHAND")
                        dr("PERCENTAGE") = 0
                        ' ESTIMATEDCOST is assigned again below from BUNITPRICE, and that later
                        ' value is the one saved.
                        dr("ESTIMATEDCOST") = row("ESTIMATEDCOST")
                        dr("ESTIMATEDAMOUNT") = row("ESTIMATEDAMOUNT")
                        dr("PURPOSE") = row("PURPOSE")
                        dr("DATENEEDED") = row("DATENEEDED")
                        dr("APPROVEDQUANTITY") = row("APPROVEDQUANTITY")
                        dr("ESTIMATEDCOST") = row("BUNITPRICE")
                        dr("UNITMSR_INDEXER") = row("UNITMSR_INDEXER")
                        dr("BUNDLE") = row("BUNDLE")
                        dr("SPLIT") = row("SPLIT")
                        dr("CONVERSION") = row("CONVERSION")
                        dr("PRICE_LINENUM") = row("PRICE_LINENUM")
                        dr("ITEM_INDEXER") = row("ITEM_INDEXER")
                        dt.Rows.Add(dr)
                        i += 1
                    End If
                Next
                ' The details adapter needs its own builder, because the adapter was replaced with
                ' a new query.
                cb = New SqlCommandBuilder(sqlda)
                sqlda.Update(ds, "materials")
            End If

            sqltrans.Commit()

            MsgBox("Successfully updated", MsgBoxStyle.Information)
            ' The indexer is recorded only after the commit, so a failed save leaves the form able
            ' to save again.
            sCurrentIndexer = sid

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            sqlconn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' When REQUEST or BUNITPRICE changes, APPROVEDQUANTITY defaults to REQUEST only while it is
    ''' null or zero, and ESTIMATEDAMOUNT is recomputed. Example: request 10 at price 2.5 gives
    ''' approved 10 and amount 25. Changing the request to 12 then gives amount 30, and approved
    ''' stays 10.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanged(ByVal sender As System.Object,
    ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanged
        Dim dr As DataRow = BandedGridView1.GetDataRow(e.RowHandle)
        If Not IsNothing(dr) Then
            If e.Column.FieldName = "REQUEST" Or e.Column.FieldName = "BUNITPRICE" Then
                If IsDBNull(dr("APPROVEDQUANTITY")) OrElse dr("APPROVEDQUANTITY") = 0 Then
                    dr("APPROVEDQUANTITY") = dr("REQUEST")
                End If
                dr("ESTIMATEDAMOUNT") = dr("BUNITPRICE") * dr("REQUEST")
                ' UpdateCurrentRow pushes the recomputed values back through the grid.
                BandedGridView1.UpdateCurrentRow()
            End If

        End If
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Printing works only for a request saved in this session. The report opens under the same
        ' MDI parent and is given the saved master indexer.
        If sCurrentIndexer.Length > 0 Then
            Dim frm As New frmrptProjectRequest
            frm.MdiParent = Me.MdiParent
            frm.sIndexer = sCurrentIndexer
            frm.Show()
        End If

    End Sub

    ''' <summary>
    ''' Closes the popup editor that currently hosts popupUnitMsr, and does nothing when no editor
    ''' owns it. The click and key-up handlers below call it, and any key release closes the popup,
    ''' not only Enter.
    ''' </summary>
    Private Sub ClosePopup()
        If popupUnitMsr.OwnerEdit IsNot Nothing Then
            CType(popupUnitMsr.OwnerEdit, DevExpress.XtraEditors.PopupBaseEdit).ClosePopup()
        End If
    End Sub

    Private Sub popup_QueryPopUp(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles popup.QueryPopUp
        Dim dr As DataRow = BandedGridView1.GetDataRow(BandedGridView1.FocusedRowHandle)
        If Not IsNothing(dr) Then
            Try
                ' ITEM_INDEXER is cast to Guid. A null item throws here, and the Catch below shows
                ' the error.
                Dim stockRef As Guid = dr("ITEM_INDEXER")
                If Not stockRef.ToString = sPrevSTKREF Then
                    Me.SprLoadUnitMsrForSupplierTableAdapter.Fill(Me.UNITMEASURE_FOR_SUPPLIER.sprLoadUnitMsrForSupplier, dr("ITEM_INDEXER"), oCURRENT_COMPANY)
                    sPrevSTKREF = CType(dr("ITEM_INDEXER"), Guid).ToString
                End If


                ' Walks every lookup row whose UNITMSR_INDEXER matches the current row and focuses
                ' each match in turn, so the last match ends up focused. For example, matches at
                ' rows 1 and 4 focus 1, then 4, and the search from 5 returns Integer.MinValue,
                ' which ends the loop. BeginUpdate and EndUpdate keep this from repainting at each
                ' step.
                Dim mView As ColumnView = gridlookup.MainView
                mView.BeginUpdate()
                Try
                    Dim row As Integer = 0
                    Dim col As GridColumn = mView.Columns("UNITMSR_INDEXER")
                    Do
                        row = mView.LocateByValue(row, col, dr("UNITMSR_INDEXER"))
                        If row = Integer.MinValue Then
                            Exit Do
                        Else
                            mView.FocusedRowHandle = row
                            row += 1
                        End If
                    Loop While True
                Finally
                    mView.EndUpdate()
                End Try

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
            Finally

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Copies the lookup's focused unit into the focused material row. The lookup's INDEXER becomes
    ''' PRICE_LINENUM, UNITCOST becomes BUNITPRICE, and CONVERSION is copied as well.
    ''' </summary>
    Private Sub popup_QueryResultValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles popup.QueryResultValue
        Dim iConversion As Decimal = 0.0
        Dim dr, rMaster As DataRow
        Dim sStkRef As String = ""
        Dim dUNITCOST As Decimal = 0.0
        Dim sUnitMeasure As String
        Dim sUnitMsr As String = ""
        dr = gridviewlookup.GetDataRow(gridviewlookup.FocusedRowHandle)
        If Not IsNothing(dr) Then
            sStkRef = CType(dr("INDEXER"), Guid).ToString

            sUnitMeasure = CType(dr("UNITMSR_INDEXER"), Guid).ToString

            iConversion = dr("CONVERSION")

            dUNITCOST = dr("UNITCOST")

            ' The unit name comes from tblItemUnitMeasures, which is filled on load. Indexing (0)
            ' throws when no unit with that INDEXER is loaded.
            sUnitMsr = UNITMEASURE.tblItemUnitMeasures.Select("INDEXER='" + sUnitMeasure + "'")(0).Item("UNITMEASURE")
            rMaster = BandedGridView1.GetDataRow(BandedGridView1.FocusedRowHandle)

            If Not IsNothing(rMaster) Then
                rMaster("PRICE_LINENUM") = sStkRef
                rMaster("BUNITPRICE") = dUNITCOST
                rMaster("UNITMSR_INDEXER") = sUnitMeasure
                rMaster("CONVERSION") = iConversion

                ' ESTIMATEDAMOUNT is recomputed here from the new unit price and the row's
                ' REQUEST, the same formula as in the cell handler.
                rMaster("ESTIMATEDAMOUNT") = rMaster("BUNITPRICE") * rMaster("REQUEST")
                rMaster("UNITMEASURE") = sUnitMsr
            End If
        End If
    End Sub

    Private Sub gridlookup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridlookup.Click
        ClosePopup()
    End Sub

    Private Sub gridviewlookup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridviewlookup.Click
        ClosePopup()
    End Sub

    Private Sub gridviewlookup_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridviewlookup.KeyUp
        ClosePopup()
    End Sub

    Private Sub txtTransNo_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtTransNo.EditValueChanged

    End Sub
End Class
