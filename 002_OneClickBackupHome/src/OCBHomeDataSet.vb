Partial Class OCBHomeDataSet
    Partial Class tblErrorsDataTable

    End Class

    Partial Class tblLogsDataTable
    End Class

End Class
