' Typed DataSet EMPLOYEE_POSITIONS (the designer's generated file is not in the repository): its one table sprLoadEmployeePositions
Public Class EMPLOYEE_POSITIONS
    Inherits Global.System.Data.DataSet

    Private tablesprLoadEmployeePositions As sprLoadEmployeePositionsDataTable

    Public Sub New()
        MyBase.New
        Me.DataSetName = "EMPLOYEE_POSITIONS"
        Me.tablesprLoadEmployeePositions = New sprLoadEmployeePositionsDataTable
        MyBase.Tables.Add(Me.tablesprLoadEmployeePositions)
    End Sub

    Public ReadOnly Property sprLoadEmployeePositions() As sprLoadEmployeePositionsDataTable
        Get
            Return Me.tablesprLoadEmployeePositions
        End Get
    End Property

    Public Class sprLoadEmployeePositionsDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("sprLoadEmployeePositions")
            Me.Columns.Add("CurrentPosition_Empl", GetType(String))
        End Sub
    End Class

End Class
