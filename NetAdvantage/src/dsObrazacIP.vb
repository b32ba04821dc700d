Partial Public Class dsObrazacIP
    Partial Class DETALJIDataTable

    End Class

End Class
