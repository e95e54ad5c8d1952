Public Class discoduro
    Public Tipo As String
    Public Modelo As String
End Class
