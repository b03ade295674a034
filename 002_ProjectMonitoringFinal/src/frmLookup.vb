Imports System.Data.SqlClient
''' <summary>
''' Lookup dialog driven by the shared currLookup value. Load picks a stored procedure and filter
''' panel, and HideColumns shapes the grid. cmdSelect either copies the focused row into the
''' caller's tblInfo or hands its INDEXER back through sReturn_Indexer and closes.
''' </summary>
Public Class frmLookup
    ''' <summary>
    ''' Each lookup type maps to one stored procedure and brings its own filter panel to the front.
    ''' If currLookup matches none of the four types, sTextSQL stays empty, so Fill is given no
    ''' command text and the resulting exception is shown by the Catch below.
    ''' </summary>
    Private Sub frmLookup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sTextSQL As String = ""

        If currLookup = LookupType.PROJECTADDRawItem Then
            sTextSQL = "sprLoadRawItemAndEquipmentForPurchase"
            pnlEquipmentAndRawItemLookup.BringToFront()
        ElseIf currLookup = LookupType.PROJECTTemplates Then
            sTextSQL = "sprLoadProjectTemplates"
            pnlProjectTemplatesLookup.BringToFront()
        ElseIf currLookup = LookupType.PROJECTREQUESTLookupItem Then
            sTextSQL = "sprLoadRawItemForPurchaseMISProjectReq"
            pnlProjReqMaterials.BringToFront()
        ElseIf currLookup = LookupType.SUBCONBILLINGLookup Then
            sTextSQL = "sprLoadSubConBillingLookup"
            pnlSubConBillingLookup.BringToFront()
        End If

        ' The connection comes from application settings, and the Finally block closes it whether
        ' or not the fill succeeds.
        Dim connection As New SqlConnection(My.Settings.DBCONN)
        Dim dataAdaptor As SqlDataAdapter
        Dim DS As New DataSet

        Try
            connection.Open()
            dataAdaptor = New SqlDataAdapter(sTextSQL, connection)
            dataAdaptor.SelectCommand.CommandType = CommandType.StoredProcedure
            ' Every procedure receives @BRANCH_INDEXER. Only the project-request lookup also gets
            ' the project and task keys below.
            dataAdaptor.SelectCommand.Parameters.AddWithValue("@BRANCH_INDEXER", oCURRENT_COMPANY)

            ' Both the name check and the type check hold only for PROJECTREQUESTLookupItem, since
            ' that is the only branch that selects this procedure.
            If sTextSQL.Contains("sprLoadRawItemForPurchaseMISProjectReq") Then
                If currLookup = LookupType.PROJECTREQUESTLookupItem Then
                    dataAdaptor.SelectCommand.Parameters.AddWithValue("@PROJECT_INDEXER", PROJECT_INDEXER)
                    dataAdaptor.SelectCommand.Parameters.AddWithValue("@TASK_INDEXER", oCurrentTask)
                End If
            End If
            ' Results are stored under the table name "data", which is read back on the next
            ' lines.
            dataAdaptor.Fill(DS, "data")

            Dim projDT As DataTable
            projDT = DS.Tables("data")
            ' The grid is bound to the table's DefaultView. The filter handlers read the grid's
            ' data source back as a DataView and narrow it with RowFilter.
            GridControl1.DataSource = projDT.DefaultView
            ' This must run after binding, because HideColumns addresses grid columns by the exact
            ' field names the procedure returns.
            HideColumns()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' For the current lookup type, hides key columns and sets captions and pixel widths on the
    ''' visible ones. A lookup type outside these four branches leaves the grid as generated.
    ''' </summary>
    Public Sub HideColumns()
        If currLookup = LookupType.SUBCONBILLINGLookup Then
            With GridView1
                .Columns("INDEXER").Visible = False
                .Columns("TRANSNO").Caption = "Trans. No"
                .Columns("TRANSDATE").Caption = "Date"
                .Columns("PROJECT").Caption = "Project Name"
                .Columns("SUBCONTRACTOR").Caption = "Sub Contractor"
                .Columns("TOTALAMOUNT").Caption = "Total Amount"
                .Columns("REMARKS").Caption = "Remarks"
                .Columns("PREPAREDBY").Caption = "Prepared By"
                .Columns("CONFIRMEDBY").Caption = "Confirmed Qty/Qlty"
                .Columns("APPROVEDBY").Caption = "Recommending Approval"

                .Columns("TRANSNO").Width = 128
                .Columns("TRANSDATE").Width = 128
                .Columns("PROJECT").Width = 188
                .Columns("SUBCONTRACTOR").Width = 188
                .Columns("TOTALAMOUNT").Width = 128
                .Columns("REMARKS").Width = 188
                .Columns("PREPAREDBY").Width = 158
                .Columns("CONFIRMEDBY").Width = 158
                .Columns("APPROVEDBY").Width = 158
            End With
        ElseIf currLookup = LookupType.PROJECTADDRawItem Then
            With GridView1
                .Columns("INDEXER").Visible = False
                .Columns("UNITMSR_INDEXER").Visible = False
                .Columns("ITEMNAME_NUMBER").Caption = "Code"
                .Columns("PURCHASE_DESCRIPTION").Caption = "Description"
                .Columns("UNITMEASURE").Caption = "Unit Measure"
                .Columns("ITEMNAME_NUMBER").Width = 158
                .Columns("PURCHASE_DESCRIPTION").Width = 288
                .Columns("UNITMEASURE").Width = 158
            End With
        ElseIf currLookup = LookupType.PROJECTTemplates Then
            With GridView1
                .Columns("INDEXER").Visible = False
                .Columns("TEMPLATENAME").Caption = "Template"
                .Columns("TEMPLATENAME").Width = 288
            End With
        ElseIf currLookup = LookupType.PROJECTREQUESTLookupItem Then
            With GridView1
                .Columns("INDEXER").Visible = False
                .Columns("ITEM_INDEXER").Visible = False
                .Columns("UNITMSR_INDEXER").Visible = False

                ' These conversion and pricing fields stay hidden but remain in the bound rows,
                ' because cmdSelect copies them into the new request row.
                .Columns("BUNDLE").Visible = False
                .Columns("SPLIT").Visible = False
                .Columns("CONVERSION").Visible = False
                .Columns("PRICE_LINENUM").Visible = False
                .Columns("UNITPRICE").Visible = False

                .Columns("PRD_INDEXER").Visible = False

                .Columns("PURCHASE_DESCRIPTION").Caption = "Description"
                .Columns("UNITMEASURE").Caption = "Unit Measure"

                .Columns("PURCHASE_DESCRIPTION").Width = 288
                .Columns("UNITMEASURE").Width = 108
            End With
        End If
    End Sub

    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        ' Works on the focused grid row. When no data row is focused, GetDataRow yields Nothing
        ' and the click does nothing.
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If Not IsNothing(row) Then
            If currLookup = LookupType.PROJECTADDRawItem Then
                Dim newRow As DataRow = tblInfo.NewRow
                ' The item is refused if tblInfo already has a row with the same ITEM_INDEXER.
                ' This check runs before any database work.
                Dim checkRow() As DataRow = tblInfo.Select("ITEM_INDEXER='" + row("INDEXER").ToString + "'")
                If checkRow.Length > 0 Then
                    MsgBox("Cannot add this item, it is already in the list. Please try again", MsgBoxStyle.Information)
                    Exit Sub
                End If
                ' The new line gets a fresh GUID as its own key, while ITEM_INDEXER links it back
                ' to the picked item.
                newRow("INDEXER") = Guid.NewGuid.ToString
                newRow("ITEM_INDEXER") = row("INDEXER")
                newRow("UNITMSR_INDEXER") = row("UNITMSR_INDEXER")
                newRow("QUANTITY") = 1.0
                newRow("SALES_DESCRIPTION") = row("PURCHASE_DESCRIPTION")
                ' The value from GetFirstConversion is stored only when it is non-empty. Otherwise
                ' PRICE_LINENUM keeps the column's default.
                Dim sVal As String = GetFirstConversion(oCURRENT_COMPANY.ToString, row("INDEXER").ToString)
                If sVal.Length > 0 Then newRow("PRICE_LINENUM") = sVal
                Dim connection As New SqlConnection(My.Settings.DBCONN)
                Dim dataAdaptor As SqlDataAdapter
                Dim DS As New DataSet
                Dim decUnitPrice As Decimal = 0.0
                Dim countResult As Object = Nothing
                Dim sRowUsed As DataRow = Nothing
                Try
                    connection.Open()
                    ' The item's AVE_COST_ACCTG becomes the unit price, and the amount equals it
                    ' because quantity starts at 1. For example, a cost of 250.00 gives UNITPRICE
                    ' 250.00 and AMOUNT 250.00. If tblItems has no such row, both columns are left
                    ' unset.
                    dataAdaptor = New SqlDataAdapter("select * from tblItems where indexer=@INDEXER", connection)
                    dataAdaptor.SelectCommand.Parameters.AddWithValue("@INDEXER", row("INDEXER").ToString)
                    dataAdaptor.Fill(DS, "item")
                    Dim iTable As DataTable = DS.Tables("item")
                    If iTable.Rows.Count > 0 Then
                        sRowUsed = iTable.Rows(0)
                        ' A DBNull average cost becomes 0.
                        decUnitPrice = IIf(IsDBNull(sRowUsed("AVE_COST_ACCTG")) = True, 0, sRowUsed("AVE_COST_ACCTG"))
                        newRow("UNITPRICE") = decUnitPrice
                        newRow("AMOUNT") = newRow("UNITPRICE")
                    End If
                Catch ex As Exception
                    MsgBox(ex.ToString, MsgBoxStyle.Critical)
                Finally
                    connection.Close()
                End Try

                ' Budget columns (B prefix) start at one unit with zero price, and actual columns
                ' (A prefix) start at zero. The line is typed as Materials and tagged with the
                ' current task.
                newRow("SPLIT") = 0
                newRow("BUNDLE") = 0
                newRow("CONVERSION") = 1.0
                newRow("BQUANTITY") = 1
                newRow("BUNITPRICE") = 0.0
                newRow("BAMOUNT") = 0.0
                newRow("AQUANTITY") = 0
                newRow("AUNITPRICE") = 0.0
                newRow("AAMOUNT") = 0.0
                newRow("TYPE") = "Materials"
                newRow("TASK_REFERENCE") = oCurrentTask

                ' The line goes into the caller's table, and the picked row is deleted from the
                ' lookup's own table. It then drops out of the grid, so it cannot be picked twice
                ' while the dialog stays open for more picks.
                tblInfo.Rows.Add(newRow)
                row.Delete()
            ElseIf currLookup = LookupType.PROJECTTemplates Then
                ' The template and billing lookups return only the key through sReturn_Indexer and
                ' close, leaving the caller to act on it.
                sReturn_Indexer = row("INDEXER").ToString
                Me.Close()
            ElseIf currLookup = LookupType.SUBCONBILLINGLookup Then
                sReturn_Indexer = row("INDEXER").ToString
                Me.Close()
            ElseIf currLookup = LookupType.PROJECTREQUESTLookupItem Then
                ' Duplicates are judged by ITEM_INDEXER, because here the lookup row's own INDEXER
                ' is copied unchanged as the new row's INDEXER.
                Dim ItemRow() As DataRow = tblInfo.Select("ITEM_INDEXER='" + row("ITEM_INDEXER").ToString + "'")
                If ItemRow.Length > 0 Then
                    MsgBox("Cannot add this item, it is already in the list. Please try again", MsgBoxStyle.Information)
                    Exit Sub
                End If

                Dim connection As New SqlConnection(My.Settings.DBCONN)
                Dim dataAdaptor As SqlDataAdapter
                Dim DS As New DataSet
                Dim decUnitPrice As Decimal = 0.0
                Dim countResult As Object
                Dim newRow As DataRow = tblInfo.NewRow
                ' The keys, unit and the hidden conversion and pricing fields are copied straight
                ' from the lookup row before any query runs.
                newRow("INDEXER") = row("INDEXER")
                newRow("UNITMEASURE") = row("UNITMEASURE")
                newRow("UNITMSR_INDEXER") = row("UNITMSR_INDEXER")
                newRow("CONVERSION") = row("CONVERSION")
                newRow("PRICE_LINENUM") = row("PRICE_LINENUM")
                newRow("SPLIT") = row("SPLIT")
                newRow("BUNDLE") = row("BUNDLE")
                newRow("ITEM_INDEXER") = row("ITEM_INDEXER")
                Try
                    connection.Open()
                    ' All the follow-up queries below share one connection and DataSet, and they
                    ' run only when the item exists in tblItems. Otherwise the row is added with
                    ' just the copied fields.
                    dataAdaptor = New SqlDataAdapter("select * from tblItems where indexer=@INDEXER", connection)
                    dataAdaptor.SelectCommand.Parameters.AddWithValue("@INDEXER", row("ITEM_INDEXER").ToString)
                    dataAdaptor.Fill(DS, "item")
                    Dim iTable As DataTable = DS.Tables("item")
                    If iTable.Rows.Count > 0 Then
                        Dim irow As DataRow = iTable.Rows(0)
                        newRow("ITEMNAME_NUMBER") = irow("ITEMNAME_NUMBER")
                        newRow("DESCRIPTION") = irow("PURCHASE_DESCRIPTION")

                        ' Looks up this item's line in the project's details, taking BQUANTITY as
                        ' BUDGET along with its BUNITPRICE.
                        dataAdaptor = New SqlDataAdapter("select * from tblProjectsDetails WHERE MASTER_ID = @MASTER_ID AND ITEM_INDEXER = @ITEM_INDEXER", connection)
                        dataAdaptor.SelectCommand.Parameters.AddWithValue("@MASTER_ID", PROJECT_INDEXER.ToString)
                        dataAdaptor.SelectCommand.Parameters.AddWithValue("@ITEM_INDEXER", row("ITEM_INDEXER").ToString)
                        dataAdaptor.Fill(DS, "projdet")
                        Dim ptable As DataTable = DS.Tables("projdet")
                        If ptable.Rows.Count > 0 Then
                            Dim irrow As DataRow = ptable.Rows(0)
                            newRow("BUDGET") = irrow("BQUANTITY")
                            newRow("BUNITPRICE") = irrow("BUNITPRICE")
                        End If

                        dataAdaptor = New SqlDataAdapter("select misd.USED_QTY, ROUND(misd.USED_QTY * misd.UNITPRICE,2) AS TOTALAMOUNT " + _
                                      "  from tblMISDetails misd WHERE misd.DELFLAG = 0 AND misd.PRD_INDEXER=@PRD_INDEXER", connection)
                        ' When there is no project detail row, @PRD_INDEXER is DBNull. An equality
                        ' test against NULL matches nothing in SQL, so the mis table is empty and
                        ' ACTUAL becomes 0.
                        dataAdaptor.SelectCommand.Parameters.AddWithValue("@PRD_INDEXER", If(ptable.Rows.Count > 0, ptable.Rows(0)("INDEXER"), DBNull.Value))
                        dataAdaptor.Fill(DS, "mis")

                        Dim mistable As DataTable = DS.Tables("mis")
                        If mistable.Rows.Count > 0 Then
                            ' Sums USED_QTY over the non-deleted MIS lines of that project detail.
                            ' For example, lines of 3 and 4.5 give ACTUAL 7.5.
                            countResult = mistable.Compute("SUM(USED_QTY)", "")
                            newRow("ACTUAL") = countResult
                        Else
                            newRow("ACTUAL") = 0
                        End If

                        ' A new request starts at one unit, and the approved quantity is set to
                        ' match further down.
                        newRow("REQUEST") = 1

                        ' Total received into any warehouse of this project. A SUM without GROUP
                        ' BY returns one row even when nothing matches, with NULL as its value, so
                        ' in that case TOTALRECEIVED is set to DBNull rather than 0. The same
                        ' holds for the three sums that follow.
                        dataAdaptor = New SqlDataAdapter("select SUM(ISNULL(rd.RECEIVED,0)) AS TOTALQTY  " + _
                                " from tblRRDetails rd " + _
                                " join tblItemWarehouses wh on rd.WAREHOUSE_INDEXER=wh.INDEXER" + _
                                " WHERE rd.DELFLAG = 0 " + _
                                " and wh.PROJECT_INDEXER=@PROJECT_INDEXER" + _
                                " AND rd.ITEM_INDEXER=@ITEM_INDEXER", connection)
                        dataAdaptor.SelectCommand.Parameters.AddWithValue("@PROJECT_INDEXER", PROJECT_INDEXER.ToString)
                        dataAdaptor.SelectCommand.Parameters.AddWithValue("@ITEM_INDEXER", row("ITEM_INDEXER").ToString)
                        dataAdaptor.Fill(DS, "rr")
                        Dim rrTable As DataTable = DS.Tables("rr")
                        If rrTable.Rows.Count > 0 Then
                            newRow("TOTALRECEIVED") = rrTable.Rows(0)("TOTALQTY")
                        Else
                            newRow("TOTALRECEIVED") = 0
                        End If

                        ' Open quantity on purchase orders for this project: ordered minus
                        ' received, per non-deleted line whose master is non-deleted and not fully
                        ' served. For example, 10 ordered with 4 received counts 6.
                        dataAdaptor = New SqlDataAdapter("select SUM(ISNULL(pod.ORDERED,0)-ISNULL(pod.RECEIVED,0)) as TOTALORDERED " + _
                                " from tblPODetails pod " + _
                                " JOIN tblPOMaster pom on pod.MASTER_ID= pom.INDEXER" + _
                                " WHERE(pod.DELFLAG = 0) " + _
                                " and pom.DELFLAG=0" + _
                                " and ISNULL(pom.FULLYSERVED ,0)=0" + _
                                " AND pom.PROJECT_INDEXER =@PROJECT_INDEXER" + _
                                " AND pod.ITEM_INDEXER=@ITEM_INDEXER", connection)
                        dataAdaptor.SelectCommand.Parameters.AddWithValue("@PROJECT_INDEXER", PROJECT_INDEXER.ToString)
                        dataAdaptor.SelectCommand.Parameters.AddWithValue("@ITEM_INDEXER", row("ITEM_INDEXER").ToString)
                        dataAdaptor.Fill(DS, "PO")
                        Dim poTable As DataTable = DS.Tables("PO")
                        If poTable.Rows.Count > 0 Then
                            newRow("TOTALORDERED") = poTable.Rows(0)("TOTALORDERED")
                        Else
                            newRow("TOTALORDERED") = 0
                        End If

                        ' Quantity on transfers not yet confirmed whose destination warehouse
                        ' belongs to this project.
                        dataAdaptor = New SqlDataAdapter("select SUM(isnull(whd.QUANTITY,0)) as TOTALTRANSFER  " + _
                                " from tblWHTransferDetails whd JOIN tblWHTransferMaster whm on whd.MASTER_ID = whm.INDEXER " + _
                                " JOIN tblItemWarehouses wh on whm.WH_DESTINATION = wh.INDEXER and whm.CONFIRMED =0 " + _
                                " WHERE whd.DELFLAG = 0 and whm.DELFLAG=0 " + _
                                " AND wh.PROJECT_INDEXER=@PROJECT_INDEXER" + _
                                " AND whd.ITEM_INDEXER=@ITEM_INDEXER", connection)
                        dataAdaptor.SelectCommand.Parameters.AddWithValue("@PROJECT_INDEXER", PROJECT_INDEXER.ToString)
                        dataAdaptor.SelectCommand.Parameters.AddWithValue("@ITEM_INDEXER", row("ITEM_INDEXER").ToString)
                        dataAdaptor.Fill(DS, "wht")
                        Dim whtTable As DataTable = DS.Tables("wht")
                        If whtTable.Rows.Count > 0 Then
                            newRow("TOTALTRANSFER") = whtTable.Rows(0)("TOTALTRANSFER")
                        Else
                            newRow("TOTALTRANSFER") = 0
                        End If

                        ' On-hand stock across this project's warehouses, counting only quantity
                        ' rows whose CONVERSION is 1.
                        dataAdaptor = New SqlDataAdapter("select SUM(qty.ONHAND) AS TOTALONHAND from tblREGULARITEMS_QTY qty " + _
                                " JOIN tblItemWarehouses wh ON qty.WAREHOUSE_INDEXER=wh.INDEXER AND wh.PROJECT_INDEXER=@PROJECT_INDEXER" + _
                                " and qty.CONVERSION=1 AND qty.ITEM_INDEXER=@ITEM_INDEXER", connection)
                        dataAdaptor.SelectCommand.Parameters.AddWithValue("@PROJECT_INDEXER", PROJECT_INDEXER.ToString)
                        dataAdaptor.SelectCommand.Parameters.AddWithValue("@ITEM_INDEXER", row("ITEM_INDEXER").ToString)
                        dataAdaptor.Fill(DS, "qty")
                        Dim poTable2 As DataTable = DS.Tables("qty")
                        If poTable2.Rows.Count > 0 Then
                            newRow("ONHAND") = poTable2.Rows(0)("TOTALONHAND")
                        Else
                            newRow("ONHAND") = 0
                        End If

                        ' The remaining request fields get defaults. DATENEEDED is assigned twice,
                        ' and the later value of today plus DATE_NEEDED_DAYS is the one that
                        ' stays; for example, 7 gives a date one week from today.
                        newRow("ESTIMATEDCOST") = 0
                        newRow("PURPOSE") = ""
                        newRow("DATENEEDED") = DBNull.Value
                        newRow("ESTIMATEDAMOUNT") = 0
                        newRow("APPROVEDQUANTITY") = 1
                        newRow("REMARKS") = ""
                        newRow("DATENEEDED") = DateAdd(DateInterval.Day, DATE_NEEDED_DAYS, Date.Today)
                    End If
                Catch ex As Exception
                    MsgBox(ex.ToString, MsgBoxStyle.Critical)
                Finally
                    connection.Close()
                End Try
                ' This runs after the Try block, so the row is added even when a query failed,
                ' followed by the same delete-from-lookup step as the raw-item branch.
                tblInfo.Rows.Add(newRow)
                row.Delete()
            End If
        End If

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Closes without a selection and leaves sReturn_Indexer unchanged.
        Me.Close()
    End Sub

    Private Sub txtProjectTemplate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProjectTemplate.EditValueChanged
        ' Each filter box passes its own column to SetFilter, so typing in a box filters the grid
        ' on that box's column.
        SetFilter("TEMPLATENAME", txtProjectTemplate.Text)
    End Sub

    Private Sub txtItemNo_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtItemNo.EditValueChanged
        SetFilter("ITEMNAME_NUMBER", txtItemNo.Text)
    End Sub

    Private Sub txtDescription_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescription.EditValueChanged
        SetFilter("PURCHASE_DESCRIPTION", txtDescription.Text)
    End Sub

    Private Sub txtItemCode_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtItemCode.EditValueChanged
        SetFilter("ITEMNAME_NUMBER", txtItemCode.Text)
    End Sub

    Private Sub txtItemDescription_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtItemDescription.EditValueChanged
        SetFilter("PURCHASE_DESCRIPTION", txtItemDescription.Text)
    End Sub

    ''' <summary>
    ''' Same rule as the billing boxes: each box replaces the filter with a contains-match.
    ''' </summary>
    Private Sub SetFilter(ByVal sColumn As String, ByVal sText As String)
        Dim dv As DataView
        dv = GridView1.DataSource
        ' When the grid has no DataView, for example after a failed load, typing does nothing.
        If Not IsNothing(dv) Then
            ' Quotes are doubled so that a typed apostrophe stays inside the literal. For example,
            ' O'Neil becomes LIKE '%O''Neil%'. In a DataView filter, a typed * or % also acts as a
            ' wildcard.
            dv.RowFilter = sColumn + " LIKE '%" + sText.Replace("'", "''") + "%'"
        End If
    End Sub

    Private Sub txtSubConBillTransNo_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubConBillTransNo.EditValueChanged
        Dim dv As DataView
        dv = GridView1.DataSource
        If Not IsNothing(dv) Then
            ' Same pattern as SetFilter, fixed to the TRANSNO column.
            dv.RowFilter = "TRANSNO LIKE '%" + txtSubConBillTransNo.Text.Replace("'", "''") + "%'"
        End If
    End Sub

    Private Sub txtSubConBillProject_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubConBillProject.EditValueChanged
        Dim dv As DataView
        dv = GridView1.DataSource
        If Not IsNothing(dv) Then
            ' Same pattern as SetFilter, fixed to the PROJECT column.
            dv.RowFilter = "PROJECT LIKE '%" + txtSubConBillProject.Text.Replace("'", "''") + "%'"
        End If
    End Sub

    ''' <summary>
    ''' Set by the caller before the dialog is shown. It receives the selected lines and must have
    ''' every column that the active branch of cmdSelect writes.
    ''' </summary>
    Public tblInfo As DataTable
    Public oCurrentTask
    Public PROJECT_INDEXER
End Class
