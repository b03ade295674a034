' Typed DataSet SUBCONTRACTORS (the designer's generated file is not in the repository): its one table tblVendors
Public Class SUBCONTRACTORS
    Inherits Global.System.Data.DataSet

    Private tabletblVendors As tblVendorsDataTable

    Public Sub New()
        MyBase.New
        Me.DataSetName = "SUBCONTRACTORS"
        Me.tabletblVendors = New tblVendorsDataTable
        MyBase.Tables.Add(Me.tabletblVendors)
    End Sub

    Public ReadOnly Property tblVendors() As tblVendorsDataTable
        Get
            Return Me.tabletblVendors
        End Get
    End Property

    Public Class tblVendorsDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("tblVendors")
            Me.Columns.Add("INDEXER", GetType(Guid))
            Me.Columns.Add("VENDORNAME", GetType(String))
            Me.Columns.Add("COMPANYNAME", GetType(String))
            Me.Columns.Add("EWTAXRATE", GetType(Decimal))
        End Sub
    End Class

End Class
