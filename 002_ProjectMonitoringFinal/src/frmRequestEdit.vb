' Shows one request document for editing: LoadRequest reads its master row and material detail
' lines, and the save and delete handlers write them back. LoadRequest must run first, because it
' sets sCurrentIndexer and tblMaterials, which both handlers read. Save and delete each work
' inside one SQL transaction on a fresh connection. The unit-of-measure popup in the material grid
' loads the units for the focused line's item. When a unit is picked, its price, unit and
' conversion are copied into that line and its amount is recomputed.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.SqlClient
Public Class frmRequestEdit
    Inherits DevExpress.XtraEditors.XtraForm

    Const doc As DOCTYPE = DOCTYPE.Requests

    ''' <summary>
    ''' Fills the unit-measure table, which popup_QueryResultValue later searches for unit names,
    ''' and the project list for oCURRENT_COMPANY.
    ''' </summary>
    Private Sub frmRequestEdit_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        TblItemUnitMeasuresTableAdapter.Fill(UNITMEASURE.tblItemUnitMeasures)
        SprLoadProjectsAllTableAdapter.Fill(PROJECTS_ALL.sprLoadProjectsAll, oCURRENT_COMPANY)
    End Sub

    Private Sub cmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Key of the loaded master row, empty until LoadRequest runs; save refuses to run while it is
    ''' empty, and delete uses it as both the master key and the detail MASTER_ID.
    ''' </summary>
    Private sCurrentIndexer As String = ""

    ''' <summary>
    ''' Set even when no master row matches, in which case the details are still loaded with a NULL
    ''' master id so the grid is bound to that result.
    ''' </summary>
    Public Sub LoadRequest(ByVal sIndexer As String)

        Dim oConn As New SqlConnection(My.Settings.DBCONN)
        Dim ds As New DataSet
        Dim da As SqlDataAdapter

        sCurrentIndexer = sIndexer

        Try

            Dim dt As DataTable
            oConn.Open()

            da = New SqlDataAdapter("select * from tblRequestsMaster  where INDEXER=@INDEXER", oConn)
            da.SelectCommand.Parameters.AddWithValue("@INDEXER", sIndexer)
            da.Fill(ds, "master")

            dt = ds.Tables("master")

            If dt.Rows.Count > 0 Then

                Dim oRowMaster As DataRow = dt.Rows(0)

                txtTransNo.Text = oRowMaster("TRANSNO")
                txtDate.EditValue = oRowMaster("TRANSDATE")
                txtProject.EditValue = oRowMaster("PROJECT_INDEXER")
                txtRemarks.EditValue = oRowMaster("REMARKS")
                txtApprovalRemarks.EditValue = oRowMaster("APPROVAL_REMARKS")
                chkApproved.Checked = oRowMaster("APPROVED")
                ' A null DISAPPROVED is shown as unchecked, while APPROVED is assigned directly.
                chkDisapproved.Checked = IIf(Not IsDBNull(oRowMaster("DISAPPROVED")), oRowMaster("DISAPPROVED"), False)

                ' Nothing here turns these buttons back on, so a decided request stays read-only
                ' for the rest of this form's life.
                If chkApproved.Checked = True Or chkDisapproved.Checked = True Then
                    cmdSave.Enabled = False
                    cmdDelete.Enabled = False
                End If

                txtRecommendedBy.EditValue = oRowMaster("RECOMMENDEDBY")
                txtRequestedBy.EditValue = oRowMaster("REQUESTEDBY")

                txtRequestTo.EditValue = oRowMaster("REQUESTTO")

                ' The details land in the same DataSet as "master"; the grid binds to the table's
                ' DefaultView, so grid edits change tblMaterials and mark its rows Modified for
                ' cmdSave_Click.
                da = New SqlDataAdapter("sprloadProjectMaterialSection_REQView", oConn)

                da.SelectCommand.CommandType = CommandType.StoredProcedure
                da.SelectCommand.Parameters.AddWithValue("@MASTER_ID", oRowMaster("INDEXER"))
                da.Fill(ds, "materials")

                tblMaterials = ds.Tables("materials")

                gridMaterial.DataSource = tblMaterials.DefaultView

            Else

                da = New SqlDataAdapter("sprloadProjectMaterialSection_REQView", oConn)

                da.SelectCommand.CommandType = CommandType.StoredProcedure
                da.SelectCommand.Parameters.AddWithValue("@MASTER_ID", DBNull.Value)
                da.Fill(ds, "materials")

                tblMaterials = ds.Tables("materials")

                gridMaterial.DataSource = tblMaterials.DefaultView

            End If


        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            oConn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Detail lines of the loaded request; Nothing until LoadRequest has run.
    ''' </summary>
    Private tblMaterials As DataTable


    ''' <summary>
    ''' Writes back only the four header text fields; date, project and approval fields are not
    ''' saved here.
    ''' </summary>
    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        If sCurrentIndexer.Length = 0 Then
            MsgBox("Please load a valid document and try again", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim oConn As New SqlConnection(My.Settings.DBCONN)
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim oTrans As SqlTransaction
        Dim oCmd As New SqlCommand()
        Dim cb As SqlCommandBuilder


        Try

            oConn.Open()
            oTrans = oConn.BeginTransaction

            oCmd.Connection = oConn
            oCmd.Transaction = oTrans

            da = New SqlDataAdapter("select * from tblRequestsMaster where indexer=@INDEXER", oConn)
            da.SelectCommand.Parameters.AddWithValue("@INDEXER", sCurrentIndexer)
            ' The select runs on a connection with an open local transaction, which SqlClient only
            ' accepts when the command carries that transaction.
            SetTransaction(da, oTrans)
            da.Fill(ds, "master")

            Dim dt As DataTable = ds.Tables("master")

            If dt.Rows.Count > 0 Then

                Dim oRowMaster As DataRow = dt.Rows(0)

                oRowMaster.Item("REMARKS") = txtRemarks.Text
                oRowMaster.Item("REQUESTEDBY") = txtRequestedBy.Text
                oRowMaster.Item("RECOMMENDEDBY") = txtRecommendedBy.Text
                oRowMaster.Item("REQUESTTO") = txtRequestTo.Text

            End If

            ' The builder derives the UPDATE from the select's schema; if no master row was found,
            ' Update has nothing to send.
            cb = New SqlCommandBuilder(da)
            da.Update(ds, "master")


            ' Only Modified lines are written, each by its own INDEXER; lines added or deleted in
            ' the grid are not sent. For example, editing REQUEST on two lines issues two UPDATEs.
            Dim oChanges As DataTable = Me.tblMaterials.GetChanges(DataRowState.Modified)

            If IsNothing(oChanges) = False Then

                For Each oRow As DataRow In oChanges.Rows

                    oCmd.CommandText = "UPDATE tblRequestsDetails SET REQUEST=@REQUEST,ESTIMATEDCOST=@ESTIMATEDCOST,ESTIMATEDAMOUNT=@ESTIMATEDAMOUNT,PURPOSE=@PURPOSE,DATENEEDED=@DATENEEDED, REMARKS = @REMARKS,UNITMSR_INDEXER=@UNITMSR_INDEXER,SPLIT=@SPLIT,BUNDLE=@BUNDLE,CONVERSION=@CONVERSION,PRICE_LINENUM=@PRICE_LINENUM WHERE  INDEXER=@INDEXER"

                    ' oCmd is reused for every row, so its parameters are cleared each pass to
                    ' stop names from piling up.
                    oCmd.Parameters.Clear()

                    oCmd.Parameters.AddWithValue("@REQUEST", oRow("REQUEST"))
                    oCmd.Parameters.AddWithValue("@ESTIMATEDCOST", oRow("ESTIMATEDCOST"))
                    oCmd.Parameters.AddWithValue("@ESTIMATEDAMOUNT", oRow("ESTIMATEDAMOUNT"))

                    oCmd.Parameters.AddWithValue("@PURPOSE", oRow("PURPOSE"))
                    oCmd.Parameters.AddWithValue("@DATENEEDED", oRow("DATENEEDED"))

                    oCmd.Parameters.AddWithValue("@REMARKS", oRow("REMARKS"))
                    oCmd.Parameters.AddWithValue("@INDEXER", oRow("INDEXER"))

                    oCmd.Parameters.AddWithValue("@UNITMSR_INDEXER", oRow("UNITMSR_INDEXER"))
                    oCmd.Parameters.AddWithValue("@SPLIT", oRow("SPLIT"))
                    oCmd.Parameters.AddWithValue("@BUNDLE", oRow("BUNDLE"))
                    oCmd.Parameters.AddWithValue("@CONVERSION", oRow("CONVERSION"))
                    oCmd.Parameters.AddWithValue("@PRICE_LINENUM", oRow("PRICE_LINENUM"))

                    oCmd.ExecuteNonQuery()

                Next

            End If

            ' If any statement fails, the catch skips the commit, and closing the connection rolls
            ' the transaction back; the lines keep their Modified state, so the next save sends
            ' them again.
            oTrans.Commit()

            MsgBox("Successfully saved", MsgBoxStyle.Information)

            ' Marks the lines Unchanged only after the commit, so a later save does not resend
            ' them.
            tblMaterials.AcceptChanges()


        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            oConn.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Removes the master row and the detail lines under sCurrentIndexer in one transaction, then
    ''' closes the form.
    ''' </summary>
    Private Sub cmdDelete_Click(sender As System.Object, e As System.EventArgs) Handles cmdDelete.Click


        If MsgBox("Are you sure you want to delete?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim oConn As New SqlConnection(My.Settings.DBCONN)
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim oTrans As SqlTransaction
        Dim oCmd As New SqlCommand()
        Dim cb As SqlCommandBuilder
        Dim sQueryMaster As String = ""


        Try

            oConn.Open()
            oTrans = oConn.BeginTransaction

            oCmd.Connection = oConn
            oCmd.Transaction = oTrans

            da = New SqlDataAdapter("select * from tblRequestsMaster where indexer=@INDEXER", oConn)
            da.SelectCommand.Parameters.AddWithValue("@INDEXER", sCurrentIndexer)
            SetTransaction(da, oTrans)
            da.Fill(ds, "master")

            Dim dt As DataTable = ds.Tables("master")

            If dt.Rows.Count > 0 Then

                Dim oRowMaster As DataRow = dt.Rows(0)

                oRowMaster.Delete()

                cb = New SqlCommandBuilder(da)
                da.Update(ds, "master")

            End If

            ' Marks every detail line as deleted in memory; lines already in the Deleted state are
            ' skipped.
            For Each d As DataRow In tblMaterials.Rows
                If d.RowState <> DataRowState.Deleted Then
                    d.Delete()
                End If
            Next

            ' With no detail lines, oChanges is Nothing and no detail DELETE runs. Otherwise the
            ' same MASTER_ID statement runs once per line, so three lines give three runs.
            Dim oChanges As DataTable = Me.tblMaterials.GetChanges(DataRowState.Deleted)

            If IsNothing(oChanges) = False Then

                For Each oRow As DataRow In oChanges.Rows

                    oCmd.CommandText = "DELETE FROM tblRequestsDetails WHERE  MASTER_ID=@MASTER"
                    oCmd.Parameters.Clear()
                    oCmd.Parameters.AddWithValue("@MASTER", sCurrentIndexer)
                    oCmd.ExecuteNonQuery()

                Next

            End If

            oTrans.Commit()

            MsgBox("Successfully deleted", MsgBoxStyle.Information)
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            oConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Closes whichever editor currently hosts popupUnitMsr; nothing happens when it is not
    ''' attached.
    ''' </summary>
    Private Sub ClosePopup()
        If popupUnitMsr.OwnerEdit IsNot Nothing Then
            CType(popupUnitMsr.OwnerEdit, PopupBaseEdit).ClosePopup()
        End If
    End Sub

    ''' <summary>
    ''' Text of the last ITEM_INDEXER whose supplier units were loaded, used to skip refilling when
    ''' the popup reopens for the same item.
    ''' </summary>
    Private sPrevSTKREF As String = ""


    ''' <summary>
    ''' Runs before the popup opens. It loads the unit list for the focused line's item, then
    ''' focuses the lookup row whose UNITMSR_INDEXER matches the line's current unit.
    ''' </summary>
    Private Sub popup_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles popup.QueryPopUp
        Dim dRow As DataRow = AdvBandedGridView1.GetDataRow(AdvBandedGridView1.FocusedRowHandle)

        If IsNothing(dRow) = False Then

            Try

                Dim sSTKREF As Guid = CType(dRow("ITEM_INDEXER"), Guid)

                ' For example, opening the popup on two lines with the same item fills the list
                ' once, and a line with a different item refills it.
                If sSTKREF.ToString() <> sPrevSTKREF Then 'refresh once only

                    SprLoadUnitMsrForSupplierTableAdapter.Fill(UNITMEASURE_FOR_SUPPLIER.sprLoadUnitMsrForSupplier, dRow("ITEM_INDEXER"), oCURRENT_COMPANY)
                    sPrevSTKREF = CType(dRow("ITEM_INDEXER"), Guid).ToString()

                End If

                ' BeginUpdate holds repainting while focus moves between matches, and the Finally
                ' makes sure EndUpdate runs even if the search throws.
                With CType(gridlookup.MainView, ColumnView)
                    .BeginUpdate()
                    Try

                        Dim iRowHandle As Integer = 0
                        Dim col As DevExpress.XtraGrid.Columns.GridColumn = .Columns("UNITMSR_INDEXER")

                        ' Each search starts at iRowHandle, and a hit is focused before the search
                        ' resumes one row after it. The loop ends at InvalidRowHandle, which
                        ' leaves focus on the last matching row.
                        While True

                            iRowHandle = .LocateByValue(iRowHandle, col, dRow("UNITMSR_INDEXER"))

                            If iRowHandle = GridControl.InvalidRowHandle Then
                                Exit While
                            End If

                            .FocusedRowHandle = iRowHandle

                            iRowHandle += 1

                        End While

                    Finally
                        .EndUpdate()
                    End Try
                End With

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
            Finally

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Copies the focused lookup row into the focused detail line. Setting these fields marks the
    ''' line Modified, so cmdSave_Click sends it.
    ''' </summary>
    Private Sub popup_QueryResultValue(sender As Object, e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles popup.QueryResultValue

        Dim conv As Decimal = 0
        Dim uprice As Decimal = 0
        Dim dr As DataRow = gridviewlookup.GetDataRow(gridviewlookup.FocusedRowHandle)
        Dim uom As String = ""

        If IsNothing(dr) = False Then

            ' Keys are stored as GUID text so they match the string keys used in the unit table
            ' filter.
            Dim selid As String = CType(dr("INDEXER"), Guid).ToString()
            Dim unitid As String = CType(dr("UNITMSR_INDEXER"), Guid).ToString()
            conv = dr("CONVERSION")
            uprice = dr("UNITCOST")

            ' The unit name comes from the tblItemUnitMeasures table filled in the Load handler,
            ' matched on the unit's GUID text.
            uom = CType(Me.UNITMEASURE.tblItemUnitMeasures.Select("INDEXER='" & unitid & "'")(0)("UNITMEASURE"), String)

            Dim drMaster As DataRow = AdvBandedGridView1.GetDataRow(AdvBandedGridView1.FocusedRowHandle)

            If IsNothing(drMaster) = False Then

                drMaster("PRICE_LINENUM") = selid
                drMaster("ESTIMATEDCOST") = uprice
                drMaster("UNITMSR_INDEXER") = unitid
                drMaster("CONVERSION") = conv
                ' The amount is the new cost times the requested quantity; a UNITCOST of 12.50 and
                ' a REQUEST of 4 give 50.00.
                drMaster("ESTIMATEDAMOUNT") = drMaster("ESTIMATEDCOST") * drMaster("REQUEST")
                drMaster("UNITMEASURE") = uom

            End If

        End If

    End Sub
    ''' <summary>
    ''' A click closes the popup, so the focused lookup row becomes the choice handled by
    ''' popup_QueryResultValue.
    ''' </summary>
    Private Sub gridlookup_Click(sender As Object, e As System.EventArgs) Handles gridlookup.Click
        ClosePopup()
    End Sub

    Private Sub gridviewlookup_Click(sender As Object, e As System.EventArgs) Handles gridviewlookup.Click
        ClosePopup()
    End Sub

    ''' <summary>
    ''' Any key release closes the popup, arrow keys included, so the first key press in the lookup
    ''' grid settles the choice.
    ''' </summary>
    Private Sub gridviewlookup_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles gridviewlookup.KeyUp
        ClosePopup()
    End Sub

End Class
