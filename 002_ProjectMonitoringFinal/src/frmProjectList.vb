' An MDI child form lists active projects for the current branch in a grid, narrows them by prefix
' typed into three text boxes, and opens project forms. LoadData runs on load and on refresh,
' binding the fetched table's DefaultView to the grid. The filter handlers cast the grid's
' DataSource back to that DataView, so they do nothing until a load has succeeded. Editing and
' double-clicking pass the focused row's INDEXER to a new frmProject.
Imports System.Data.SqlClient

Public Class frmProjectList
    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click

        Dim FRM As New frmProject
        ' Sharing this form's MDI parent opens the new form inside the same container.
        FRM.MdiParent = Me.MdiParent
        FRM.Show()


    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click

        Me.Close()

    End Sub

    Private Sub txtContractName_EditValueChanged(sender As Object, e As EventArgs) Handles txtContractName.EditValueChanged

        Dim dView As DataView = CType(GridControl1.DataSource, DataView)

        If Not IsNothing(dView) Then

            ' Each handler replaces the whole RowFilter, so only the most recently edited box
            ' applies. Doubling quotes keeps "O'Neil" a valid literal as O''Neil, and empty text
            ' gives LIKE '%'.
            dView.RowFilter = "CONTRACTNAME LIKE '" + Replace(txtContractName.Text, "'", "''") + "%'"

        End If

    End Sub

    Private Sub txtLocation_EditValueChanged(sender As Object, e As EventArgs) Handles txtLocation.EditValueChanged

        Dim dView As DataView = CType(GridControl1.DataSource, DataView)

        If Not IsNothing(dView) Then

            dView.RowFilter = "LOCATION LIKE '" + Replace(txtLocation.Text, "'", "''") + "%'"

        End If

    End Sub

    Private Sub txtCustomer_EditValueChanged(sender As Object, e As EventArgs) Handles txtCustomer.EditValueChanged

        Dim dView As DataView = CType(GridControl1.DataSource, DataView)

        If Not IsNothing(dView) Then

            dView.RowFilter = "COMPANYNAME LIKE '" + Replace(txtCustomer.Text, "'", "''") + "%'"

        End If
    End Sub

    Private Sub cmdRefresh_Click(sender As Object, e As EventArgs) Handles cmdRefresh.Click

        LoadData()

    End Sub

    Private Sub LoadData()
        Dim connection As New SqlConnection(My.Settings.DBCONN)
        Dim DATASET As New DataSet
        Dim DATAADAPTER As SqlDataAdapter

        Try
            connection.Open()

            DATAADAPTER = New SqlDataAdapter("sprLoadActiveProjects", connection)
            DATAADAPTER.SelectCommand.CommandType = CommandType.StoredProcedure
            ' Only projects for oCURRENT_COMPANY are requested.
            DATAADAPTER.SelectCommand.Parameters.AddWithValue("@BRANCH_INDEXER", oCURRENT_COMPANY)

            DATAADAPTER.Fill(DATASET, "projects")

            Dim dtTUP = DATASET.Tables("projects")
            ' A reload binds a fresh view, dropping any earlier RowFilter even though the text
            ' boxes keep their text.
            GridControl1.DataSource = dtTUP.DefaultView

        Catch ex As Exception

            MsgBox(ex.ToString, MsgBoxStyle.Critical)

        Finally

            connection.Close()

        End Try
    End Sub

    Private Sub frmProjectList_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LoadData()

    End Sub

    Private Sub cmdEditProject_Click(sender As Object, e As EventArgs) Handles cmdEditProject.Click


        Dim row As DataRow = AdvBandedGridView1.GetDataRow(AdvBandedGridView1.FocusedRowHandle)
        ' With no focused data row the row is Nothing and no form opens.
        If Not IsNothing(row) Then
            Dim FRM As New frmProject
            FRM.MdiParent = Me.MdiParent
            FRM.Show()
            FRM.LoadProject(row.Item("INDEXER").ToString)
        End If
    End Sub

    Private Sub AdvBandedGridView1_DoubleClick(sender As Object, e As EventArgs) Handles AdvBandedGridView1.DoubleClick

        Dim row As DataRow = AdvBandedGridView1.GetDataRow(AdvBandedGridView1.FocusedRowHandle)
        ' Same behaviour as the edit button, triggered from the grid.
        If Not IsNothing(row) Then
            Dim FRM As New frmProject
            FRM.MdiParent = Me.MdiParent
            FRM.Show()
            FRM.LoadProject(row.Item("INDEXER").ToString)
        End If
    End Sub
End Class
