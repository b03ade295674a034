<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProject
    Inherits DevExpress.XtraEditors.XtraForm

    Dim sIndexer As String = ""

    Private tblHoliday As DataTable
    Private tblWeather As DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtProjectCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PopupContainerEdit1 As DevExpress.XtraEditors.PopupContainerEdit
    Friend WithEvents popCompletion As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents txtCompletionAsToDuration As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCompletionAsToCost As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLevels As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkFinished As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtClient As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SprLoadCustomerListsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CUSTOMER_LIST As ProjectMonitoringFinal.CUSTOMER_LIST
    Friend WithEvents txtStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContractName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLocation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtWidth As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDaysRun As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLength As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNoOfDays As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtBidDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtProjectedProfit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbSupervisor As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SprLoadEmployeeListBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EMPLOYEE_LIST As ProjectMonitoringFinal.EMPLOYEE_LIST
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContractPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbProjectType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SprLoadProjectTypesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PROJECT_TYPES As ProjectMonitoringFinal.PROJECT_TYPES
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRemarks As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdCloseProject As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SprLoadCustomerListsTableAdapter As ProjectMonitoringFinal.CUSTOMER_LISTTableAdapters.sprLoadCustomerListsTableAdapter
    Friend WithEvents SprLoadEmployeeListTableAdapter As ProjectMonitoringFinal.EMPLOYEE_LISTTableAdapters.sprLoadEmployeeListTableAdapter
    Friend WithEvents SprLoadProjectTypesTableAdapter As ProjectMonitoringFinal.PROJECT_TYPESTableAdapters.sprLoadProjectTypesTableAdapter
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkSaturday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkFriday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkThursday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkWednesday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkTuesday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSunday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents colDESCRIPTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEVENT_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
End Class
