' Typed DataSet UNITMEASURE (the designer's generated file is not in the repository): its one table tblItemUnitMeasures
Public Class UNITMEASURE
    Inherits Global.System.Data.DataSet

    Private tabletblItemUnitMeasures As tblItemUnitMeasuresDataTable

    Public Sub New()
        MyBase.New
        Me.DataSetName = "UNITMEASURE"
        Me.tabletblItemUnitMeasures = New tblItemUnitMeasuresDataTable
        MyBase.Tables.Add(Me.tabletblItemUnitMeasures)
    End Sub

    Public ReadOnly Property tblItemUnitMeasures() As tblItemUnitMeasuresDataTable
        Get
            Return Me.tabletblItemUnitMeasures
        End Get
    End Property

    Public Class tblItemUnitMeasuresDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("tblItemUnitMeasures")
            Me.Columns.Add("INDEXER", GetType(Guid))
            Me.Columns.Add("UNITMEASURE", GetType(String))
        End Sub
    End Class

End Class
