' Stand-in for the Windows keyboard-and-mouse lock, which this OS lacks: plain, it lets its callers run.
Public Module bloq_teclado_rat

    Public Sub Bloquear(ByVal a As Integer, ByVal b As Integer)
    End Sub

End Module
