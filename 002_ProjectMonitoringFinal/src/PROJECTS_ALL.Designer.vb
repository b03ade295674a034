' Typed DataSet PROJECTS_ALL (the designer's generated file is not in the repository): its one table sprLoadProjectsAll
Public Class PROJECTS_ALL
    Inherits Global.System.Data.DataSet

    Private tablesprLoadProjectsAll As sprLoadProjectsAllDataTable

    Public Sub New()
        MyBase.New
        Me.DataSetName = "PROJECTS_ALL"
        Me.tablesprLoadProjectsAll = New sprLoadProjectsAllDataTable
        MyBase.Tables.Add(Me.tablesprLoadProjectsAll)
    End Sub

    Public ReadOnly Property sprLoadProjectsAll() As sprLoadProjectsAllDataTable
        Get
            Return Me.tablesprLoadProjectsAll
        End Get
    End Property

    Public Class sprLoadProjectsAllDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("sprLoadProjectsAll")
            Me.Columns.Add("INDEXER", GetType(Guid))
            Me.Columns.Add("CONTRACTNAME", GetType(String))
            Me.Columns.Add("LOCATION", GetType(String))
            Me.Columns.Add("COMPANYNAME", GetType(String))
        End Sub
    End Class

End Class
