' Declares the designer-managed half of a DevExpress XtraForm, holding the form's data components
' and controls as Friend WithEvents fields so the other half of the class can bind handlers with
' Handles clauses. Six typed datasets each come with a table adapter, which fills the dataset from
' its stored procedure or table, and a BindingSource, which exposes that data to controls. The
' subcontractor tab shows gridSubcon through the banded view viewSubCon, where columns are grouped
' under GridBand16 to GridBand22 and edited through shared repository items. Two private fields
' carry state between the form's methods.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmJobDetails
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This adapter has no dataset or BindingSource field of its own in this class, so whatever it
    ''' fills has to be supplied by the code that calls it.
    ''' </summary>
    Friend WithEvents SprLoadUnitMsrForSupplierTableAdapter As ProjectMonitoringFinal.UNITMEASURE_FOR_SUPPLIERTableAdapters.sprLoadUnitMsrForSupplierTableAdapter
    ''' <summary>
    ''' A BindingSource passes data between a dataset and its bound controls, so refilling the
    ''' dataset through the matching adapter updates those controls without rebinding them.
    ''' </summary>
    Friend WithEvents SprLoadProjectEquipmentSectionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PROJECT_EQUIPMENT As ProjectMonitoringFinal.PROJECT_EQUIPMENT
    Friend WithEvents SprLoadProjectEquipmentSectionTableAdapter As ProjectMonitoringFinal.PROJECT_EQUIPMENTTableAdapters.sprLoadProjectEquipmentSectionTableAdapter
    Friend WithEvents SprLoadItemsEquipmentBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ITEM_INQUIRY_EQUIPMENTS As ProjectMonitoringFinal.ITEM_INQUIRY_EQUIPMENTS
    Friend WithEvents SprLoadItems_EquipmentTableAdapter As ProjectMonitoringFinal.ITEM_INQUIRY_EQUIPMENTSTableAdapters.sprLoadItems_EquipmentTableAdapter
    Friend WithEvents SprLoadProjectLaborSectionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PROJECT_LABOR As ProjectMonitoringFinal.PROJECT_LABOR
    Friend WithEvents SprLoadProjectLaborSectionTableAdapter As ProjectMonitoringFinal.PROJECT_LABORTableAdapters.sprLoadProjectLaborSectionTableAdapter
    Friend WithEvents EMPLOYEE_POSITIONS As ProjectMonitoringFinal.EMPLOYEE_POSITIONS
    Friend WithEvents SprLoadEmployeePositionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SprLoadEmployeePositionsTableAdapter As ProjectMonitoringFinal.EMPLOYEE_POSITIONSTableAdapters.sprLoadEmployeePositionsTableAdapter
    ''' <summary>
    ''' These three buttons have no handlers in this half of the class; any Handles clauses for them
    ''' must name these exact field names, so renaming a field here breaks those clauses.
    ''' </summary>
    Friend WithEvents cmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdLoad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents gridSubcon As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' In a banded view each column belongs to one band, and the band decides which header group
    ''' the column appears under, so moving a column to another band changes the layout but not the
    ''' data.
    ''' </summary>
    Friend WithEvents viewSubCon As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand16 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridColumn1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' A repository item is an editor template that columns point to. If it is shared by several
    ''' columns, changing its settings affects every one of them.
    ''' </summary>
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BandedGridColumn4 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand17 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridColumn5 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand18 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridColumn8 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand19 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridColumn11 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand20 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridColumn14 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand21 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridColumn15 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn16 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand22 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridColumn17 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn18 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' These two text editors are repository templates as well, so a change to their mask or format
    ''' applies to every column that uses them.
    ''' </summary>
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents SUBCONTRACTORS As ProjectMonitoringFinal.SUBCONTRACTORS
    Friend WithEvents TblVendorsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblVendorsTableAdapter As ProjectMonitoringFinal.SUBCONTRACTORSTableAdapters.tblVendorsTableAdapter
    Friend WithEvents SprLoadProjectSubConSectionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SUBCON_SECTION As ProjectMonitoringFinal.SUBCON_SECTION
    Friend WithEvents SprLoadProjectSubConSectionTableAdapter As ProjectMonitoringFinal.SUBCON_SECTIONTableAdapters.sprLoadProjectSubConSectionTableAdapter

    ''' <summary>
    ''' Nothing in this half of the class assigns this field, so it stays Nothing until another
    ''' method of the form sets it, and code that reads it must allow for that.
    ''' </summary>
    Private dsMaster As DataSet
    ''' <summary>
    ''' The field starts as Nothing. VB's = operator treats Nothing as an empty string, so a first
    ''' comparison with "" succeeds before any value has been stored.
    ''' </summary>
    Private sPrevSTKREF As String
End Class
