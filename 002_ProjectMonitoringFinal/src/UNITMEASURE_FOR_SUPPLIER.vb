Partial Class UNITMEASURE_FOR_SUPPLIER
    Partial Class sprLoadUnitMsrForSupplierDataTable

    End Class

End Class
