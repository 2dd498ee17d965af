Partial Class Datos
End Class

Partial Class Datos
    Partial Public Class TablaADataTable
    End Class
End Class
