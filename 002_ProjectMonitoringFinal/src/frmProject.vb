' Drives a project entry form: cmdNew clears every field and binds the holiday and weather grids
' to fresh tables. LoadProject reads one tblProjectsMaster row by INDEXER into the controls, then
' binds that project's holiday and weather rows from two stored procedures. Start date and
' duration drive the derived fields: days run is start to today, end date is start plus duration,
' and the completion share is days run over duration. LoadProject detaches the two change handlers
' while filling and recomputes once afterwards. The Load event fills the lookup lists for the
' current company before clicking cmdNew.
Imports System.Data
Imports System.Data.SqlClient
Partial Public Class frmProject
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Recomputes days run and end date from the start date. Example: a start ten days before today
    ''' with a duration of 30 gives days run 10 and an end date 20 days after today. A cleared or
    ''' non-date start resets days run to 0 and blanks the end date.
    ''' </summary>
    Private Sub txtStartDate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStartDate.EditValueChanged
        If IsDate(txtStartDate.EditValue) Then
            txtDaysRun.EditValue = DateDiff(DateInterval.Day, CDate(txtStartDate.EditValue), Today.Date)
            txtEndDate.EditValue = DateAdd(DateInterval.Day, txtNoOfDays.EditValue, CDate(txtStartDate.EditValue))
        Else
            txtDaysRun.EditValue = 0
            txtEndDate.EditValue = DBNull.Value
        End If
    End Sub

    ''' <summary>
    ''' The completion share is days run divided by duration, so 10 days run over 40 days gives
    ''' 0.25; when either value is not positive the share is 0. The end date is refreshed as start
    ''' plus duration, but when days run is not positive that happens only if the start date holds a
    ''' valid date.
    ''' </summary>
    Private Sub txtNoOfDays_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNoOfDays.EditValueChanged
        If txtDaysRun.EditValue > 0 Then
            If txtNoOfDays.EditValue > 0 Then
                txtCompletionAsToDuration.EditValue = txtDaysRun.EditValue / txtNoOfDays.EditValue
                txtEndDate.EditValue = DateAdd(DateInterval.Day, txtNoOfDays.EditValue, CDate(txtStartDate.EditValue))
            Else
                txtCompletionAsToDuration.EditValue = 0
                txtEndDate.EditValue = DateAdd(DateInterval.Day, txtNoOfDays.EditValue, CDate(txtStartDate.EditValue))
            End If
        Else
            txtCompletionAsToDuration.EditValue = 0
            If IsDate(txtStartDate.EditValue) Then
                txtEndDate.EditValue = DateAdd(DateInterval.Day, txtNoOfDays.EditValue, CDate(txtStartDate.EditValue))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the form from the tblProjectsMaster row whose INDEXER matches and keeps that row's
    ''' INDEXER in the form's sIndexer field, which cmdNew empties. When no row matches, a message
    ''' is shown and the controls keep their previous values.
    ''' </summary>
    Sub LoadProject(ByVal sIndexer As String)
        Dim myConn As New SqlConnection(My.Settings.DBCONN)
        Dim mySadapter As SqlDataAdapter
        Dim myDS As New DataSet
        Dim myDR As DataRow
        Dim sSQL As String = ""
        Dim tempTable As DataTable
        Try
            ' Without detaching, each assignment below would run the derived-field logic on a
            ' half-filled form; the start date is assigned before the duration, so its handler
            ' would still see the previous project's duration.
            RemoveHandler txtStartDate.EditValueChanged, AddressOf txtStartDate_EditValueChanged
            RemoveHandler txtNoOfDays.EditValueChanged, AddressOf txtNoOfDays_EditValueChanged
            myConn.Open()
            mySadapter = New SqlDataAdapter("select * from tblProjectsMaster where INDEXER = @INDEXER", myConn)
            ' The key is passed as a parameter, not concatenated into the SQL, and Nothing is sent
            ' as an empty string.
            mySadapter.SelectCommand.Parameters.AddWithValue("@INDEXER", If(sIndexer, ""))
            mySadapter.Fill(myDS, "master")
            tempTable = myDS.Tables("master")
            If tempTable.Rows.Count > 0 Then
                myDR = tempTable.Rows(0)
                cbProjectType.EditValue = myDR("PROJECTTYPE_INDEXER")
                txtProjectCode.EditValue = myDR("PROJECT_CODE")
                Me.sIndexer = myDR("INDEXER").ToString
                txtClient.EditValue = myDR("CUSTOMER_INDEXER")
                txtDate.EditValue = myDR("TRANSDATE")
                txtContractName.EditValue = myDR("CONTRACTNAME")
                txtLocation.EditValue = myDR("LOCATION")
                txtRemarks.EditValue = myDR.Item("REMARKS")
                chkActive.Checked = myDR("ACTIVE")
                ' Nullable columns get defaults through IIf: False for the check boxes, 0 for the
                ' money fields, an empty string for levels and DBNull for the start date, which
                ' leaves that editor blank. Columns read without IIf are assigned as stored.
                chkFinished.Checked = IIf(IsDBNull(myDR("FINISHED")) = False, myDR("FINISHED"), False)
                cbSupervisor.EditValue = myDR("EMPLOYER_INDEXER")
                txtBidDate.EditValue = myDR("BIDDATE")
                txtLength.EditValue = myDR("LENGTH")
                txtWidth.EditValue = myDR("WIDTH")
                txtProjectedProfit.EditValue = IIf(IsDBNull(myDR("PROJECTED_PROFIT")) = False, myDR("PROJECTED_PROFIT"), 0)
                txtContractPrice.EditValue = IIf(IsDBNull(myDR("CONTRACTPRICE")) = False, myDR("CONTRACTPRICE"), 0.0)
                txtLevels.EditValue = IIf(IsDBNull(myDR("LEVELS")) = False, myDR("LEVELS"), "")
                txtStartDate.EditValue = IIf(IsDBNull(myDR("STARTDATE")) = False, myDR("STARTDATE"), DBNull.Value)
                txtNoOfDays.EditValue = myDR("DURATION")
                chkSunday.Checked = IIf(IsDBNull(myDR("SUN")) = False, myDR("SUN"), False)
                chkMonday.Checked = IIf(IsDBNull(myDR("MON")) = False, myDR("MON"), False)
                chkTuesday.Checked = IIf(IsDBNull(myDR("TUE")) = False, myDR("TUE"), False)
                chkWednesday.Checked = IIf(IsDBNull(myDR("WED")) = False, myDR("WED"), False)
                chkThursday.Checked = IIf(IsDBNull(myDR("THU")) = False, myDR("THU"), False)
                chkFriday.Checked = IIf(IsDBNull(myDR("FRI")) = False, myDR("FRI"), False)
                chkSaturday.Checked = IIf(IsDBNull(myDR("SAT")) = False, myDR("SAT"), False)

                ' Both stored procedures are keyed by this project's INDEXER and fill the same
                ' DataSet under their own table names. The tables are kept in the tblHoliday and
                ' tblWeather fields, and the grids show them through their default views.
                mySadapter = New SqlDataAdapter("sprLoadProjectHoliday", myConn)
                mySadapter.SelectCommand.CommandType = CommandType.StoredProcedure
                mySadapter.SelectCommand.Parameters.AddWithValue("@PROJECT_INDEXER", myDR("INDEXER"))
                mySadapter.Fill(myDS, "holiday")

                tblHoliday = myDS.Tables("holiday")
                GridControl1.DataSource = tblHoliday.DefaultView

                mySadapter = New SqlDataAdapter("sprLoadProjectWeather", myConn)
                mySadapter.SelectCommand.CommandType = CommandType.StoredProcedure
                mySadapter.SelectCommand.Parameters.AddWithValue("@PROJECT_INDEXER", myDR("INDEXER"))
                mySadapter.Fill(myDS, "weather")

                tblWeather = myDS.Tables("weather")
                GridControl2.DataSource = tblWeather.DefaultView
            Else
                MsgBox("Cannot find project, please try again", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            ' Any failure, including a failed connection, shows the full exception text. The
            ' connection is closed in Finally, and the handlers below are reattached either way.
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            myConn.Close()
        End Try
        AddHandler txtStartDate.EditValueChanged, AddressOf txtStartDate_EditValueChanged
        AddHandler txtNoOfDays.EditValueChanged, AddressOf txtNoOfDays_EditValueChanged
        ' This recomputes once, because the detached events did not run during the load. The
        ' completion share is set by calling the duration handler directly.
        If IsDate(txtStartDate.EditValue) Then
            txtEndDate.EditValue = DateAdd(DateInterval.Day, txtNoOfDays.EditValue, CDate(txtStartDate.EditValue))
            txtDaysRun.EditValue = DateDiff(DateInterval.Day, CDate(txtStartDate.EditValue), Today.Date)
            txtNoOfDays_EditValueChanged(txtNoOfDays, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' The project type, employee and customer lookups are filled for oCURRENT_COMPANY before the
    ''' reset, so the combo boxes already hold their choices when cmdNew clears their values.
    ''' </summary>
    Private Sub frmProject_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SprLoadProjectTypesTableAdapter.Fill(Me.PROJECT_TYPES.sprLoadProjectTypes, oCURRENT_COMPANY)
        Me.SprLoadEmployeeListTableAdapter.Fill(Me.EMPLOYEE_LIST.sprLoadEmployeeList, oCURRENT_COMPANY)
        Me.SprLoadCustomerListsTableAdapter.Fill(Me.CUSTOMER_LIST.sprLoadCustomerLists, "All Customers", oCURRENT_COMPANY)
        cmdNew.PerformClick()
    End Sub

    ''' <summary>
    ''' Resets the form for a new project. The grids are rebound to whatever the holiday and weather
    ''' procedures return for a null project key, so they no longer show the rows of the last loaded
    ''' project.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Dim myConn As New SqlConnection(My.Settings.DBCONN)
        Dim mySadapter As SqlDataAdapter
        Dim myDS As New DataSet
        Try
            myConn.Open()

            mySadapter = New SqlDataAdapter("sprLoadProjectHoliday", myConn)
            mySadapter.SelectCommand.CommandType = CommandType.StoredProcedure
            mySadapter.SelectCommand.Parameters.AddWithValue("@PROJECT_INDEXER", DBNull.Value)
            mySadapter.Fill(myDS, "holiday")

            tblHoliday = myDS.Tables("holiday")
            GridControl1.DataSource = tblHoliday.DefaultView

            mySadapter = New SqlDataAdapter("sprLoadProjectWeather", myConn)
            mySadapter.SelectCommand.CommandType = CommandType.StoredProcedure
            mySadapter.SelectCommand.Parameters.AddWithValue("@PROJECT_INDEXER", DBNull.Value)
            mySadapter.Fill(myDS, "weather")

            tblWeather = myDS.Tables("weather")
            GridControl2.DataSource = tblWeather.DefaultView
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            myConn.Close()
        End Try
        chkSunday.Checked = False
        chkMonday.Checked = False
        chkTuesday.Checked = False
        chkWednesday.Checked = False
        chkThursday.Checked = False
        chkFriday.Checked = False
        chkSaturday.Checked = False

        ' Unlike LoadProject, the handlers stay attached here. Clearing the start date, when it
        ' held a value, runs its handler, which sets days run to 0 and blanks the end date.
        ' Setting the duration to 0 last, when it changes, runs the duration handler; with days
        ' run already 0 it zeroes the completion share.
        txtStartDate.EditValue = DBNull.Value
        txtEndDate.EditValue = DBNull.Value
        txtCompletionAsToCost.EditValue = 0
        txtCompletionAsToDuration.EditValue = 0
        txtLevels.EditValue = ""
        txtDaysRun.EditValue = 0
        txtProjectedProfit.EditValue = 0.0
        txtProjectCode.Text = ""
        cbProjectType.EditValue = DBNull.Value
        txtContractPrice.EditValue = 0.0
        txtBidDate.EditValue = DBNull.Value
        txtLength.Text = ""
        txtWidth.Text = ""
        cbSupervisor.EditValue = DBNull.Value
        chkFinished.Checked = False
        chkActive.Checked = True
        txtContractName.Text = ""
        ' Empties the key that LoadProject stores from the loaded row.
        sIndexer = ""
        txtClient.EditValue = DBNull.Value
        txtDate.EditValue = Today.Date
        txtRemarks.Text = ""
        txtLocation.Text = ""
        txtNoOfDays.EditValue = 0
    End Sub
End Class
