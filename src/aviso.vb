Public Class aviso

End Class
