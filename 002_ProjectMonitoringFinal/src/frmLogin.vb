Imports System.Data.SqlClient

''' <summary>
''' Login form that fills a company lookup on load and reloads the warehouse list whenever the
''' company changes; on a successful login it stores the session values in globals and opens
''' frmMain.
''' </summary>
Public Class frmLogin
    Public Sub New()
        InitializeComponent()
        ' DevExpress call that turns on skinning of form title bars and borders; it runs in the
        ' constructor, right after the designer controls are built.
        DevExpress.Skins.SkinManager.EnableFormSkins()
    End Sub

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dbCon As New SqlConnection(My.Settings.DBCONN)
        Dim da As SqlDataAdapter
        Dim ds As New DataSet()

        Try
            dbCon.Open()
            ' The login handler later looks up tblaffiliatecompany with indexer = the lookup's
            ' EditValue, so the lookup's value member has to be the INDEXER column for that query
            ' to find a row.
            da = New SqlDataAdapter("SELECT INDEXER,AffComp_ID,AffComp_Name FROM tblaffiliatecompany", dbCon)
            da.Fill(ds, "co")
            txtCompany.Properties.DataSource = ds.Tables("co").DefaultView
        Catch ex As Exception
            ' On failure the full exception text is shown and the form still opens, with an empty
            ' company list.
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            ' The connection is closed whether or not Open or Fill succeeded.
            dbCon.Close()
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fields are checked in order: username, then password, then company. The first empty one
    ''' shows a message and stops the handler, and the warehouse is not checked at all.
    ''' </summary>
    Private Sub cmdLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogin.Click

        If txtUsername.Text.Length = 0 Then

            MsgBox("Please input a  valid username", MsgBoxStyle.Critical)

        ElseIf txtPassword.Text.Length = 0 Then

            MsgBox("Please input a valid password", MsgBoxStyle.Critical)

        ElseIf txtCompany.Text.Length = 0 Then

            MsgBox("Please select a valid company", MsgBoxStyle.Information)

        Else

            Dim dbCon As New SqlConnection(My.Settings.DBCONN)
            Dim da As SqlDataAdapter
            Dim ds As New DataSet()
            Dim dt As DataTable
            Dim dr As DataRow

            Try
                dbCon.Open()

                ' The user code is passed as a parameter. If several rows match, only the first
                ' row is used.
                da = New SqlDataAdapter("select * from tblusermstr where UserCode=@UserCode", dbCon)
                da.SelectCommand.Parameters.AddWithValue("@UserCode", txtUsername.Text)
                da.Fill(ds, "user")
                dt = ds.Tables("user")

                If dt.Rows.Count > 0 Then

                    dr = dt.Rows(0)

                    If dr("Password") = txtPassword.Text Then

                        ' A NULL ADMIN or ALLOWMONITORING value counts as False.
                        IS_ADMIN = IIf(IsDBNull(dr("ADMIN")) = False, dr("ADMIN"), False)
                        IS_ALLOW_MONITORING = IIf(IsDBNull(dr("ALLOWMONITORING")) = False, dr("ALLOWMONITORING"), False)


                        ' Login goes on if the user is an admin or is allowed monitoring. With
                        ' both flags False the handler exits here, and the Finally block still
                        ' closes the connection.
                        If IS_ADMIN = False Then
                            If IS_ALLOW_MONITORING = False Then
                                MsgBox("Cannot continue, you are not authorized to use this system.", MsgBoxStyle.Information)
                                Exit Sub
                            End If
                        End If

                        ' CURRENT_USER gets the user row's INDEXER as a string, while
                        ' Globals.sCURRENT_USER below gets the typed username.
                        CURRENT_USER = dt.Rows(0).Item("INDEXER").ToString

                        ' The same DataSet is reused, so the company row goes into a separate
                        ' "aff" table next to "user".
                        da = New SqlDataAdapter("select * from tblaffiliatecompany where indexer = @indexer", dbCon)
                        da.SelectCommand.Parameters.AddWithValue("@indexer", txtCompany.EditValue.ToString)
                        da.Fill(ds, "aff")
                        dt = ds.Tables("aff")

                        If dt.Rows.Count > 0 Then

                            Globals.sCURRENT_USER = txtUsername.Text
                            Globals.oCURRENT_COMPANY = txtCompany.EditValue
                            ' Because the warehouse is never validated, this stores whatever the
                            ' warehouse lookup holds.
                            Globals.oCURRENT_WAREHOUSE = txtWarehouse.EditValue
                            ' LOGO is copied only when it is present and not NULL, so otherwise
                            ' Globals._image keeps its previous value.
                            If IsNothing(dt.Rows(0).Item("LOGO")) = False AndAlso IsDBNull(dt.Rows(0).Item("LOGO")) = False Then
                                Globals._image = dt.Rows(0).Item("LOGO")
                            End If
                            Globals.sCurrentCompanyName = dt.Rows(0).Item("affcomp_name")
                            Globals.DATE_NEEDED_DAYS = dt.Rows(0).Item("DATE_NEEDED_DAYS")

                            ' The login form is hidden rather than closed, and its reference is
                            ' kept in login.
                            Me.Hide()
                            login = Me

                            Dim frm As New frmMain
                            frm.WindowState = FormWindowState.Maximized
                            frm.Show()
                        Else
                            MsgBox("No Default company is selected, please correct.", MsgBoxStyle.Critical)
                        End If

                    Else
                        MsgBox("Invalid Login. Please try again", MsgBoxStyle.Critical)
                    End If
                Else
                    MsgBox("Invalid login. Please try again", MsgBoxStyle.Critical)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
            Finally
                dbCon.Close()
            End Try
        End If
    End Sub


    ''' <summary>
    ''' With a company selected, warehouses for that company's EditValue are loaded. When the text
    ''' is empty, the same procedure is called with a NULL company parameter and its result replaces
    ''' the warehouse list.
    ''' </summary>
    Private Sub txtCompany_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCompany.EditValueChanged
        If txtCompany.Text.Length > 0 Then
            Dim dbCon As New SqlConnection(My.Settings.DBCONN)
            Dim da As SqlDataAdapter
            Dim ds As New DataSet
            Dim dt As DataTable

            Try
                dbCon.Open()

                da = New SqlDataAdapter("sprLoadWarehouses", dbCon)
                da.SelectCommand.CommandType = CommandType.StoredProcedure
                ' EditValue is sent as a string. A company picked in the lookup gives a non-empty
                ' text, so it is expected to be set on this branch.
                da.SelectCommand.Parameters.AddWithValue("@COMPANY_INDEXER", txtCompany.EditValue.ToString)

                da.Fill(ds, "wh")
                dt = ds.Tables("wh")

                txtWarehouse.Properties.DataSource = dt.DefaultView
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
            Finally
                dbCon.Close()
            End Try
        Else
            Dim dbCon As New SqlConnection(My.Settings.DBCONN)
            Dim da As SqlDataAdapter
            Dim ds As New DataSet
            Dim dt As DataTable

            Try
                dbCon.Open()

                da = New SqlDataAdapter("sprLoadWarehouses", dbCon)
                da.SelectCommand.CommandType = CommandType.StoredProcedure
                da.SelectCommand.Parameters.AddWithValue("@COMPANY_INDEXER", DBNull.Value)

                da.Fill(ds, "wh")
                dt = ds.Tables("wh")

                txtWarehouse.Properties.DataSource = dt.DefaultView
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
            Finally
                dbCon.Close()
            End Try
        End If

    End Sub
End Class
