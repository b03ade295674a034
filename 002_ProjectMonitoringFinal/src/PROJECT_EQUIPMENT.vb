Partial Class PROJECT_EQUIPMENT

    Partial Class sprLoadProjectEquipmentSectionDataTable

    End Class

End Class
