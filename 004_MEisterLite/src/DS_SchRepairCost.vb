Partial Class DS_SchRepairCost
    Partial Class DS_SchRepairCostDataTable

    End Class

End Class
