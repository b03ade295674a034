' Runs the cost-detail side of the job form. Picking a task in the Gantt view filters the
' materials, equipment, labor and subcontractor grids to that task's rows. New rows in the
' materials, equipment and labor grids are stamped with the active task's Id so they stay visible.
' Editing a quantity or unit price recomputes that row's amount, and every cell edit then calls
' ComputeTotal, which rewrites the variance percentages shown in the column summaries. A popup
' grid lets the user pick a supplier unit of measure and cost for the focused material row, and
' that grid is refilled only when the focused item changes.
Imports Infragistics.Win.UltraWinGanttView
Imports System.Data.OleDb
Imports System.Drawing.Printing

Imports System.Drawing

Partial Public Class frmJobDetails
    Inherits DevExpress.XtraEditors.XtraForm

#Region "GANTT VIEW EVENTS"
    ''' <summary>
    ''' Finds the master row for the newly active task by matching INDEXER to the task Id as a
    ''' string. The same quoted Id becomes the TASK_REFERENCE filter on all four section binding
    ''' sources, so each grid shows only the rows that belong to this task.
    ''' </summary>
    Private Sub UltraGanttView1_ActiveTaskChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGanttView.ActiveTaskChangedEventArgs) Handles UltraGanttView1.ActiveTaskChanged
        Dim mySelectedRow As System.Data.DataRow()
        mySelectedRow = dsMaster.Tables(0).Select("INDEXER='" & e.ActiveTask.Id.ToString & "'")
        ' lnkAddRawItem is disabled only when WITHCHILD holds True. A DBNull or False value leaves
        ' it enabled.
        If IsDBNull(mySelectedRow(0).Item("WITHCHILD")) = False AndAlso mySelectedRow(0).Item("WITHCHILD") = True Then lnkAddRawItem.Enabled = False Else lnkAddRawItem.Enabled = True

        Me.SprLoadProjectMaterialsSectionBindingSource.Filter = "TASK_REFERENCE='" & e.ActiveTask.Id.ToString & "'"
        Me.SprLoadProjectEquipmentSectionBindingSource.Filter = "TASK_REFERENCE='" & e.ActiveTask.Id.ToString & "'"
        Me.SprLoadProjectLaborSectionBindingSource.Filter = "TASK_REFERENCE='" & e.ActiveTask.Id.ToString & "'"
        Me.SprLoadProjectSubConSectionBindingSource.Filter = "TASK_REFERENCE='" & e.ActiveTask.Id.ToString & "'"
    End Sub
    Private Sub UltraGanttView1_CellActivating(sender As Object, e As Infragistics.Win.UltraWinGanttView.CellActivatingEventArgs) Handles UltraGanttView1.CellActivating

    End Sub
#End Region

#Region "POPUP LOOK UP EDIT UNIT PRICE AND MEASURE"
    ''' <summary>
    ''' Runs just before the unit-price popup opens and loads the units of measure for the focused
    ''' material's item and the current company. sPrevSTKREF keeps the last item loaded, so
    ''' reopening the popup on the same item skips the database fill. Any failure is shown in a
    ''' critical message box, and the popup still opens.
    ''' </summary>
    Private Sub popup_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles popup.QueryPopUp
        Dim row As DataRow = viewMaterials.GetDataRow(viewMaterials.FocusedRowHandle)
        If Not IsNothing(row) Then
            'Load Units of measure w/ supplier
            Try
                Dim sSTKREF As Guid = row.Item("ITEM_INDEXER")

                If sSTKREF.ToString <> sPrevSTKREF Then

                    SprLoadUnitMsrForSupplierTableAdapter.Fill(Me.UNITMEASURE_FOR_SUPPLIER.sprLoadUnitMsrForSupplier, _
                                               row.Item("ITEM_INDEXER"), oCURRENT_COMPANY)

                    ' sPrevSTKREF is updated only after Fill succeeds. If Fill throws, the next
                    ' popup for the same item tries again.
                    sPrevSTKREF = CType(row.Item("ITEM_INDEXER"), Guid).ToString
                End If

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Copies the row focused in the lookup grid into the focused materials row. The lookup row's
    ''' INDEXER goes into PRICE_LINENUM, its UNITMSR_INDEXER and CONVERSION are copied as they are,
    ''' and its UNITCOST becomes UNITPRICE. If no lookup row is focused, nothing changes and
    ''' ComputeTotal is not called.
    ''' </summary>
    Private Sub popup_QueryResultValue(sender As Object, e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles popup.QueryResultValue
        Dim dblUnitPrice As String, dblConversion As Decimal, sSTKREF As String, rowFindEdit As DataRow, rowDetail As DataRow
        Dim dblUnitCost As Decimal = 0
        sSTKREF = ""
        rowFindEdit = gridviewlookup.GetDataRow(gridviewlookup.FocusedRowHandle)
        If Not IsNothing(rowFindEdit) Then
            sSTKREF = CType(rowFindEdit.Item("INDEXER"), Guid).ToString
            dblUnitPrice = CType(rowFindEdit.Item("UNITMSR_INDEXER"), Guid).ToString
            dblConversion = rowFindEdit.Item("CONVERSION")

            dblUnitCost = rowFindEdit.Item("UNITCOST")

            rowDetail = viewMaterials.GetDataRow(viewMaterials.FocusedRowHandle)
            If Not IsNothing(rowDetail) Then
                rowDetail.Item("PRICE_LINENUM") = sSTKREF
                rowDetail.Item("UNITPRICE") = dblUnitCost
                rowDetail.Item("UNITMSR_INDEXER") = dblUnitPrice
                rowDetail.Item("CONVERSION") = dblConversion
                ' AMOUNT is recomputed here because direct DataRow writes do not raise the view's
                ' CellValueChanged handler. For example, a UNITCOST of 25 with QUANTITY 4 gives an
                ' AMOUNT of 100.
                rowDetail.Item("AMOUNT") = rowDetail.Item("UNITPRICE") * rowDetail.Item("QUANTITY")
            End If
            ComputeTotal()
        End If
    End Sub
#End Region

#Region "GridLookEdit"
    ''' <summary>
    ''' OwnerEdit is Nothing while the container isn't hosted by an open editor. In that case there
    ''' is no popup to close, so the method returns.
    ''' </summary>
    Private Sub ClosePopup()

        If Me.PopupContainerControl1.OwnerEdit Is Nothing Then Return
        DirectCast(Me.PopupContainerControl1.OwnerEdit, DevExpress.XtraEditors.PopupBaseEdit).ClosePopup()

    End Sub

    ''' <summary>
    ''' Clicking a lookup row or pressing Enter closes the popup, which leads the editor to query
    ''' the result value.
    ''' </summary>
    Private Sub gridviewlookup_Click(sender As Object, e As EventArgs) Handles gridviewlookup.Click
        ClosePopup()
    End Sub

    Private Sub gridviewlookup_KeyUp(ByVal sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles gridviewlookup.KeyUp
        If e.KeyCode = Windows.Forms.Keys.Enter Then ClosePopup()
    End Sub

    Private Sub lnkRemoveRawItem_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkRemoveRawItem.LinkClicked
        ' Deletes through the view, so only the focused row of the currently filtered materials
        ' grid is removed.
        viewMaterials.DeleteRow(viewMaterials.FocusedRowHandle)
    End Sub


#End Region

#Region "GRID VALUE ON CHANGE"

    ''' <summary>
    ''' DataTable.Compute sums the whole table and ignores the binding-source task filter, so these
    ''' figures cover every task. Compute returns DBNull when no row has a value, so each sum is
    ''' checked before conversion. Only the materials and equipment tables feed the variance
    ''' columns.
    ''' </summary>
    Sub ComputeTotal()
        Dim sComputed As Object = Nothing
        Dim dECt As Decimal = 0 'Total Estimate Cost
        'MATERIALS
        Dim dECp As Decimal = 0 'Budgeted Cost
        Dim dECt1 As Decimal = 0 'Actual Cost
        Dim dECp1 As Decimal = 0 'Estimate Cost

        'EQUIPMENTS
        Dim dECEP1 As Decimal = 0 'Estimate Cost
        Dim dECEA1 As Decimal = 0 'Actual Cost
        Dim dECEB1 As Decimal = 0 'Budgeted Cost


        '============================================================
        sComputed = PROJECT_MATERIALS.sprLoadProjectMaterialsSection.Compute("SUM(AMOUNT)", "")
        If IsNothing(sComputed) = False AndAlso IsDBNull(sComputed) = False Then
            dECt += CDec(sComputed)
            dECp1 = CDec(sComputed)
        End If


        '--ACTUAL----------------------------------------------------------------------------------
        sComputed = PROJECT_MATERIALS.sprLoadProjectMaterialsSection.Compute("SUM(AAMOUNT)", "")
        If IsNothing(sComputed) = False AndAlso IsDBNull(sComputed) = False Then
            dECt1 = CDec(sComputed)

        End If


        '--BUDGETED-----------------------------------------------------------------------------
        sComputed = PROJECT_MATERIALS.sprLoadProjectMaterialsSection.Compute("SUM(BAMOUNT)", "")
        If IsNothing(sComputed) = False AndAlso IsDBNull(sComputed) = False Then
            dECp = CDec(sComputed)
        End If

        ' Variance is the unspent share of the estimate: (estimate - actual) / estimate * 100,
        ' rounded to 2 places. For example, an estimate of 1000 and an actual of 850 gives (150 /
        ' 1000) * 100, shown as "15 %". A zero or negative estimate shows "0.0%" instead.
        If dECp1 > 0 Then
            colVARIANCEP11.SummaryItem.DisplayFormat = Math.Round(((dECp1 - dECt1) / IIf(dECp1 <= 0, 1, dECp1)) * 100.0, 2) & " %"
        Else
            colVARIANCEP11.SummaryItem.DisplayFormat = "0.0%"
        End If

        ' Budget variance uses the same formula against BAMOUNT. For example, a budget of 1200 and
        ' an actual of 850 gives 29.17 %.
        If dECp > 0 Then
            colVARIANCEP.SummaryItem.DisplayFormat = Math.Round(((dECp - dECt1) / IIf(dECp <= 0, 1, dECp)) * 100.0, 2) & " %"
        Else
            colVARIANCEP.SummaryItem.DisplayFormat = "0.0%"
        End If

        '================================================================================
        sComputed = PROJECT_EQUIPMENT.sprLoadProjectEquipmentSection.Compute("SUM(AMOUNT)", "")

        If IsNothing(sComputed) = False AndAlso IsDBNull(sComputed) = False Then
            dECt += CDec(sComputed)
            dECEP1 = CDec(sComputed)
        End If

        sComputed = PROJECT_EQUIPMENT.sprLoadProjectEquipmentSection.Compute("SUM(BAMOUNT)", "")

        If IsNothing(sComputed) = False AndAlso IsDBNull(sComputed) = False Then
            dECEB1 = CDec(sComputed)
        End If

        sComputed = PROJECT_EQUIPMENT.sprLoadProjectEquipmentSection.Compute("SUM(AAMOUNT)", "")

        If IsNothing(sComputed) = False AndAlso IsDBNull(sComputed) = False Then
            dECEA1 = CDec(sComputed)
        End If


        ' The equipment variances mirror the materials ones, using the equipment estimated, actual
        ' and budgeted sums.
        If dECEP1 > 0 Then
            colVARIANCEP12.SummaryItem.DisplayFormat = Math.Round(((dECEP1 - dECEA1) / IIf(dECEP1 <= 0, 1, dECEP1)) * 100.0, 2) & " %"
        Else
            colVARIANCEP12.SummaryItem.DisplayFormat = "0.0%"
        End If

        If dECEB1 > 0 Then
            colVARIANCEP1.SummaryItem.DisplayFormat = Math.Round(((dECEB1 - dECEA1) / IIf(dECEB1 <= 0, 1, dECEB1)) * 100.0, 2) & " %"
        Else
            colVARIANCEP1.SummaryItem.DisplayFormat = "0.0%"
        End If
    End Sub

    ''' <summary>
    ''' Only the estimated (QUANTITY, UNITPRICE) and budgeted (BQUANTITY, BUNITPRICE) pairs derive
    ''' an amount here. For example, BQUANTITY 3 and BUNITPRICE 40 set BAMOUNT to 120.
    ''' UpdateCurrentRow commits the edit, and ComputeTotal then runs after any column change,
    ''' including ones outside both pairs.
    ''' </summary>
    Private Sub viewMaterials_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles viewMaterials.CellValueChanged
        Dim row As DataRow

        If e.Column.FieldName = "QUANTITY" Or e.Column.FieldName = "UNITPRICE" Then

            row = viewMaterials.GetDataRow(e.RowHandle)
            If Not IsNothing(row) Then
                row.Item("AMOUNT") = row.Item("QUANTITY") * row.Item("UNITPRICE")
            End If
            viewMaterials.UpdateCurrentRow()

        ElseIf e.Column.FieldName = "BQUANTITY" Or e.Column.FieldName = "BUNITPRICE" Then
            row = viewMaterials.GetDataRow(e.RowHandle)
            If Not IsNothing(row) Then
                row.Item("BAMOUNT") = row.Item("BQUANTITY") * row.Item("BUNITPRICE")
            End If

            viewMaterials.UpdateCurrentRow()

        End If
        ComputeTotal()
    End Sub

    ''' <summary>
    ''' Same amount derivation as the materials grid, applied to the equipment rows.
    ''' </summary>
    Private Sub viewEquipment_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles viewEquipment.CellValueChanged
        Dim row As DataRow

        If e.Column.FieldName = "QUANTITY" Or e.Column.FieldName = "UNITPRICE" Then

            row = viewEquipment.GetDataRow(e.RowHandle)
            If Not IsNothing(row) Then
                row.Item("AMOUNT") = row.Item("QUANTITY") * row.Item("UNITPRICE")
            End If
            viewEquipment.UpdateCurrentRow()

        ElseIf e.Column.FieldName = "BQUANTITY" Or e.Column.FieldName = "BUNITPRICE" Then
            row = viewEquipment.GetDataRow(e.RowHandle)
            If Not IsNothing(row) Then
                row.Item("BAMOUNT") = row.Item("BQUANTITY") * row.Item("BUNITPRICE")
            End If

            viewEquipment.UpdateCurrentRow()

        End If
        ComputeTotal()
    End Sub

    ''' <summary>
    ''' Seeds a new equipment row. It gets a fresh Guid string as INDEXER, estimated and budgeted
    ''' quantities of 1, actual quantity 0, and all prices and amounts 0, so the amount formulas
    ''' never multiply DBNull.
    ''' </summary>
    Private Sub viewEquipment_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles viewEquipment.InitNewRow
        Dim row As DataRow
        row = viewEquipment.GetDataRow(e.RowHandle)
        If Not IsNothing(row) Then
            row.Item("INDEXER") = Guid.NewGuid.ToString
            row.Item("TYPE") = "Equipments"
            row.Item("QUANTITY") = 1
            row.Item("UNITPRICE") = 0.0
            row.Item("AMOUNT") = 0.0
            row.Item("BQUANTITY") = 1
            row.Item("BUNITPRICE") = 0.0
            row.Item("BAMOUNT") = 0.0
            row.Item("AQUANTITY") = 0
            row.Item("AUNITPRICE") = 0.0
            row.Item("AAMOUNT") = 0.0
            ' The new row takes the active task's Id so it matches the TASK_REFERENCE filter set
            ' in ActiveTaskChanged and stays visible. With no task active the row takes no task.
            If UltraGanttView1.ActiveTask IsNot Nothing Then row.Item("TASK_REFERENCE") = UltraGanttView1.ActiveTask.Id
        End If
    End Sub

    ''' <summary>
    ''' Seeds a new materials row with the same defaults as the equipment grid and tags it
    ''' "Materials". The active task's Id links the row to the current Gantt filter, and with no
    ''' active task TASK_REFERENCE stays unset.
    ''' </summary>
    Private Sub viewMaterials_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles viewMaterials.InitNewRow
        Dim row As DataRow
        row = viewMaterials.GetDataRow(e.RowHandle)
        If Not IsNothing(row) Then
            row.Item("INDEXER") = Guid.NewGuid.ToString
            row.Item("QUANTITY") = 1
            row.Item("UNITPRICE") = 0.0
            row.Item("AMOUNT") = 0.0
            row.Item("BQUANTITY") = 1
            row.Item("BUNITPRICE") = 0.0
            row.Item("BAMOUNT") = 0.0
            row.Item("AQUANTITY") = 0
            row.Item("AUNITPRICE") = 0.0
            row.Item("AAMOUNT") = 0.0
            row.Item("TYPE") = "Materials"
            If UltraGanttView1.ActiveTask IsNot Nothing Then row.Item("TASK_REFERENCE") = UltraGanttView1.ActiveTask.Id
        End If
    End Sub

    ''' <summary>
    ''' Same amount derivation as the materials grid, applied to the labor rows.
    ''' </summary>
    Private Sub viewLabor_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles viewLabor.CellValueChanged
        Dim row As DataRow

        If e.Column.FieldName = "QUANTITY" Or e.Column.FieldName = "UNITPRICE" Then

            row = viewLabor.GetDataRow(e.RowHandle)
            If Not IsNothing(row) Then
                row.Item("AMOUNT") = row.Item("QUANTITY") * row.Item("UNITPRICE")
            End If
            viewLabor.UpdateCurrentRow()

        ElseIf e.Column.FieldName = "BQUANTITY" Or e.Column.FieldName = "BUNITPRICE" Then
            row = viewLabor.GetDataRow(e.RowHandle)
            If Not IsNothing(row) Then
                row.Item("BAMOUNT") = row.Item("BQUANTITY") * row.Item("BUNITPRICE")
            End If

            viewLabor.UpdateCurrentRow()

        End If
        ComputeTotal()
    End Sub

    ''' <summary>
    ''' Seeds a new labor row with a fresh INDEXER, quantities of 1 for the estimated and budgeted
    ''' pairs, zero actuals and the active task's Id. Unlike the materials and equipment rows, no
    ''' TYPE is set.
    ''' </summary>
    Private Sub viewLabor_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles viewLabor.InitNewRow
        Dim row As DataRow
        row = viewLabor.GetDataRow(e.RowHandle)
        If Not IsNothing(row) Then
            row.Item("INDEXER") = Guid.NewGuid.ToString
            row.Item("QUANTITY") = 1
            row.Item("UNITPRICE") = 0.0
            row.Item("AMOUNT") = 0.0
            row.Item("BQUANTITY") = 1
            row.Item("BUNITPRICE") = 0.0
            row.Item("BAMOUNT") = 0.0
            row.Item("AQUANTITY") = 0
            row.Item("AUNITPRICE") = 0.0
            row.Item("AAMOUNT") = 0.0
            If UltraGanttView1.ActiveTask IsNot Nothing Then row.Item("TASK_REFERENCE") = UltraGanttView1.ActiveTask.Id
        End If
    End Sub


#End Region

End Class
