Option Strict Off
Option Explicit On

Partial Class KrizniPorezDS
    Partial Class KrizniPorezDataTable

    End Class


End Class
