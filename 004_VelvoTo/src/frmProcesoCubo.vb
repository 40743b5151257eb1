Partial Friend Class frmProcesoCubo
End Class
