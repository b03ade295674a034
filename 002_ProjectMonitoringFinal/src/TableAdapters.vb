' TableAdapters of the typed DataSets (the designer's generated files are not in the repository): each fills its table
' from the procedure or SELECT of that name on My.Settings.DBCONN, like MYCALENDAR_DATATableAdapters.tblMyCalendarTableAdapter
Public MustInherit Class TableAdapterBase
    Inherits Global.System.ComponentModel.Component

    ''' <summary>
    ''' When True (the default), FillTable empties the table before filling it. When False,
    ''' DataAdapter.Fill adds the new rows to those already there, and refreshes a row in place only
    ''' when the table has a primary key that matches.
    ''' </summary>
    Public Property ClearBeforeFill As Boolean = True

    ' Runs sql (a SELECT, else a procedure name) with the given name/value pairs; Nothing is sent as NULL.
    Protected Function FillTable(ByVal dataTable As DataTable, ByVal sql As String, ByVal ParamArray args() As Object) As Integer
        ' The connection string is read from the settings on every call, and the connection,
        ' command and adapter are disposed when the Using block ends. The connection is never
        ' opened here because DataAdapter.Fill opens a closed connection itself and closes it
        ' again afterwards.
        Using con As New SqlClient.SqlConnection(Global.ProjectMonitoringFinal.My.MySettings.Default.DBCONN), cmd As New SqlClient.SqlCommand(sql, con), da As New SqlClient.SqlDataAdapter(cmd)
            ' The test is an exact, case-sensitive prefix. "SELECT INDEXER, UNITMEASURE FROM
            ' tblItemUnitMeasures" stays a text command, while "sprLoadProjectsAll" is sent as a
            ' stored procedure name. So is a query written as "select ..." or one with leading
            ' whitespace.
            If Not sql.StartsWith("SELECT ") Then cmd.CommandType = CommandType.StoredProcedure
            ' args holds name/value pairs, so the loop steps by two: ("@TYPE", t,
            ' "@BRANCH_INDEXER", b) visits i = 0 and i = 2. No args gives an empty array and no
            ' parameters. An odd count throws IndexOutOfRangeException on the last args(i + 1).
            For i As Integer = 0 To args.Length - 1 Step 2
                ' SqlClient leaves out a parameter whose value is Nothing, so Nothing is replaced
                ' by DBNull.Value to pass SQL NULL. AddWithValue infers the SQL type from the
                ' value's .NET type.
                cmd.Parameters.AddWithValue(args(i), If(args(i + 1), DBNull.Value))
            Next
            ' Clearing comes before Fill, so if the query fails the table is left empty rather
            ' than keeping its old rows.
            If Me.ClearBeforeFill Then dataTable.Clear()
            ' Returns the number of rows Fill added to or refreshed in the table.
            Return da.Fill(dataTable)
        End Using
    End Function
End Class

Namespace PROJECTS_ALLTableAdapters
    Public Class sprLoadProjectsAllTableAdapter
        Inherits TableAdapterBase

        ''' <summary>
        ''' Each adapter here only fixes the procedure or query and its parameter names. The Object
        ''' arguments pass through unchanged, so a caller may give Nothing to send SQL NULL.
        ''' </summary>
        Public Function Fill(ByVal dataTable As PROJECTS_ALL.sprLoadProjectsAllDataTable, ByVal BRANCH_INDEXER As Object) As Integer
            Return FillTable(dataTable, "sprLoadProjectsAll", "@BRANCH_INDEXER", BRANCH_INDEXER)
        End Function
    End Class
End Namespace

Namespace UNITMEASURETableAdapters
    Public Class tblItemUnitMeasuresTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As UNITMEASURE.tblItemUnitMeasuresDataTable) As Integer
            ' A parameterless SELECT, run as text because it begins with "SELECT ".
            Return FillTable(dataTable, "SELECT INDEXER, UNITMEASURE FROM tblItemUnitMeasures")
        End Function
    End Class
End Namespace

Namespace SUBCONTRACTORSTableAdapters
    Public Class tblVendorsTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As SUBCONTRACTORS.tblVendorsDataTable) As Integer
            Return FillTable(dataTable, "SELECT INDEXER, VENDORNAME, COMPANYNAME, EWTAXRATE FROM tblVendors")
        End Function
    End Class
End Namespace

Namespace EMPLOYEE_POSITIONSTableAdapters
    Public Class sprLoadEmployeePositionsTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As EMPLOYEE_POSITIONS.sprLoadEmployeePositionsDataTable) As Integer
            ' A procedure called with no parameters at all.
            Return FillTable(dataTable, "sprLoadEmployeePositions")
        End Function
    End Class
End Namespace

Namespace CUSTOMER_LISTTableAdapters
    Public Class sprLoadCustomerListsTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As CUSTOMER_LIST.sprLoadCustomerListsDataTable, ByVal TYPE As Object, ByVal BRANCH_INDEXER As Object) As Integer
            ' The pairs follow the order of the Fill arguments. SqlClient binds stored procedure
            ' parameters by name, so that order does not matter to the procedure.
            Return FillTable(dataTable, "sprLoadCustomerLists", "@TYPE", TYPE, "@BRANCH_INDEXER", BRANCH_INDEXER)
        End Function
    End Class
End Namespace

Namespace EMPLOYEE_LISTTableAdapters
    Public Class sprLoadEmployeeListTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As EMPLOYEE_LIST.sprLoadEmployeeListDataTable, ByVal BRANCH_INDEXER As Object) As Integer
            Return FillTable(dataTable, "sprLoadEmployeeList", "@BRANCH_INDEXER", BRANCH_INDEXER)
        End Function
    End Class
End Namespace

Namespace ITEM_INQUIRY_EQUIPMENTSTableAdapters
    Public Class sprLoadItems_EquipmentTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As ITEM_INQUIRY_EQUIPMENTS.sprLoadItems_EquipmentDataTable, ByVal BRANCH_INDEXER As Object) As Integer
            Return FillTable(dataTable, "sprLoadItems_Equipment", "@BRANCH_INDEXER", BRANCH_INDEXER)
        End Function
    End Class
End Namespace

Namespace PROJECT_EQUIPMENTTableAdapters
    Public Class sprLoadProjectEquipmentSectionTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As PROJECT_EQUIPMENT.sprLoadProjectEquipmentSectionDataTable, ByVal PROJECT_INDEXER As Object) As Integer
            Return FillTable(dataTable, "sprLoadProjectEquipmentSection", "@PROJECT_INDEXER", PROJECT_INDEXER)
        End Function
    End Class
End Namespace

Namespace PROJECT_LABORTableAdapters
    Public Class sprLoadProjectLaborSectionTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As PROJECT_LABOR.sprLoadProjectLaborSectionDataTable, ByVal PROJECT_INDEXER As Object) As Integer
            Return FillTable(dataTable, "sprLoadProjectLaborSection", "@PROJECT_INDEXER", PROJECT_INDEXER)
        End Function
    End Class
End Namespace

Namespace PROJECT_MATERIALSTableAdapters
    Public Class sprLoadProjectMaterialsSectionTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As PROJECT_MATERIALS.sprLoadProjectMaterialsSectionDataTable, ByVal PROJECT_INDEXER As Object) As Integer
            Return FillTable(dataTable, "sprLoadProjectMaterialsSection", "@PROJECT_INDEXER", PROJECT_INDEXER)
        End Function
    End Class
End Namespace

Namespace PROJECT_TYPESTableAdapters
    Public Class sprLoadProjectTypesTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As PROJECT_TYPES.sprLoadProjectTypesDataTable, ByVal BRANCH_INDEXER As Object) As Integer
            Return FillTable(dataTable, "sprLoadProjectTypes", "@BRANCH_INDEXER", BRANCH_INDEXER)
        End Function
    End Class
End Namespace

Namespace SUBCON_SECTIONTableAdapters
    Public Class sprLoadProjectSubConSectionTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As SUBCON_SECTION.sprLoadProjectSubConSectionDataTable, ByVal PROJECT_INDEXER As Object) As Integer
            Return FillTable(dataTable, "sprLoadProjectSubConSection", "@PROJECT_INDEXER", PROJECT_INDEXER)
        End Function
    End Class
End Namespace

Namespace TASKNAMES_MINITableAdapters
    Public Class sprLoadTaskNamesMiniTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As TASKNAMES_MINI.sprLoadTaskNamesMiniDataTable, ByVal PROJECT_INDEXER As Object) As Integer
            Return FillTable(dataTable, "sprLoadTaskNamesMini", "@PROJECT_INDEXER", PROJECT_INDEXER)
        End Function
    End Class
End Namespace

Namespace UNITMEASURE_FOR_SUPPLIERTableAdapters
    Public Class sprLoadUnitMsrForSupplierTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As UNITMEASURE_FOR_SUPPLIER.sprLoadUnitMsrForSupplierDataTable, ByVal ITEM_INDEXER As Object, ByVal BRANCH_INDEXER As Object) As Integer
            Return FillTable(dataTable, "sprLoadUnitMsrForSupplier", "@ITEM_INDEXER", ITEM_INDEXER, "@BRANCH_INDEXER", BRANCH_INDEXER)
        End Function
    End Class
End Namespace
