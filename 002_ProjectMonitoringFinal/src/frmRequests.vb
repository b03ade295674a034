''' <summary>
''' Shows the current branch's requests in a grid, lets the user narrow them by prefix, and opens
''' request forms as children of the same MDI parent. LoadData runs a stored procedure for the
''' branch held in oCURRENT_COMPANY, both on load and on refresh. It binds the result as a DataView.
''' The filter boxes and the details and edit buttons all work through that bound view and the
''' focused grid row.
''' </summary>
Public Class frmRequests

    Private Sub LoadData()
        Dim oConn As New SqlClient.SqlConnection(My.Settings.DBCONN)
        Dim oDa As SqlClient.SqlDataAdapter
        Dim oDs As New DataSet
        With oConn
            Try
                .Open()

                ' The stored procedure receives the branch as its only parameter, so the grid
                ' never holds other branches' requests.
                oDa = New SqlClient.SqlDataAdapter("sprLoadAllRequests", oConn)
                oDa.SelectCommand.CommandType = CommandType.StoredProcedure
                oDa.SelectCommand.Parameters.AddWithValue("@BRANCH_INDEXER", oCURRENT_COMPANY)

                oDa.Fill(oDs, "requests")
                Dim oDt As DataTable = oDs.Tables("requests")
                ' Binding DefaultView is what lets SetFilter cast DataSource back to a DataView;
                ' each reload builds a new view, so earlier filters no longer apply.
                GridControl1.DataSource = oDt.DefaultView

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
            Finally
                ' Runs whether the fill succeeded or failed; after a failure the grid keeps
                ' whatever source it had.
                .Close()
            End Try
        End With
    End Sub

    Private Sub frmRequests_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Private Sub cmdNew_Click(sender As System.Object, e As System.EventArgs) Handles cmdNew.Click
        Dim oFrm As New frmRequest
        oFrm.MdiParent = MdiParent
        oFrm.Show()

    End Sub

    Private Sub cmdRefresh_Click(sender As System.Object, e As System.EventArgs) Handles cmdRefresh.Click
        LoadData()
    End Sub

    Private Sub cmdDetails_Click(sender As System.Object, e As System.EventArgs) Handles cmdDetails.Click
        Dim row As DataRow
        ' GetDataRow gives Nothing when no real row has focus, such as in an empty grid, so
        ' nothing opens.
        row = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        If Not IsNothing(row) Then
            Dim oFrm As New frmRequestView
            oFrm.MdiParent = MdiParent
            oFrm.Show()

            ' The request is looked up by its INDEXER, passed as text.
            oFrm.LoadRequest(row("INDEXER").ToString)

        End If

    End Sub

    Private Sub txtRequestNo_EditValueChanged(sender As Object, e As EventArgs) Handles txtRequestNo.EditValueChanged
        SetFilter("TRANSNO", txtRequestNo.Text)
    End Sub

    Private Sub txtContract_EditValueChanged(sender As Object, e As EventArgs) Handles txtContract.EditValueChanged
        SetFilter("CONTRACTNAME", txtContract.Text)
    End Sub

    Private Sub txtPreparedBy_EditValueChanged(sender As Object, e As EventArgs) Handles txtPreparedBy.EditValueChanged
        SetFilter("Name", txtPreparedBy.Text)
    End Sub

    ''' <summary>
    ''' As in the project list, each box replaces the whole RowFilter with a prefix match.
    ''' </summary>
    Private Sub SetFilter(ByVal sColumn As String, ByVal sText As String)
        ' Typing O'B into the request box yields TRANSNO LIKE 'O''B%'.
        Dim dView As DataView = CType(GridControl1.DataSource, DataView)
        If Not IsNothing(dView) Then
            dView.RowFilter = sColumn + " LIKE '" + Replace(sText, "'", "''") + "%'"
        End If
    End Sub

    Private Sub cmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdEdit_Click(sender As System.Object, e As System.EventArgs) Handles cmdEdit.Click
        Dim row As DataRow
        row = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        If Not IsNothing(row) Then
            Dim oFrm As New frmRequestEdit
            oFrm.MdiParent = MdiParent
            oFrm.Show()


            ' The edit form receives the same INDEXER text as the view form.
            oFrm.LoadRequest(row("INDEXER").ToString)
        End If
    End Sub
End Class
