' Stand-in for the WMI moniker "winmgmts:" that Visual Basic's GetObject reaches through COM, which
' Mono lacks: a standard module in the global namespace, so the program's GetObject calls bind here
' ahead of Microsoft.VisualBasic. Only what USO_CPU calls: InstancesOf("Win32_Processor") gives this
' machine's processors, each with LoadPercentage, its busy share of the time since the previous
' reading (the first counts from boot), read from /proc/stat.
Public Module Winmgmts

    Public Function GetObject(Optional ByVal PathName As String = Nothing, Optional ByVal [Class] As String = Nothing) As Object
        If PathName = "winmgmts:" Then Return New ServicioWMI
        Return Interaction.GetObject(PathName, [Class])
    End Function

    Public Class ServicioWMI
        ' Busy and total time of each processor at the previous reading.
        Private Shared previas As New Dictionary(Of String, Long())

        Public Function InstancesOf(ByVal clase As String) As List(Of Procesador)
            Dim lista As New List(Of Procesador)
            If clase <> "Win32_Processor" Then Return lista
            For Each linea As String In File.ReadAllLines("/proc/stat")
                Dim campos As String() = linea.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                If Not campos(0).StartsWith("cpu") OrElse campos(0) = "cpu" Then Continue For
                ' user nice system idle iowait irq softirq steal: idle and iowait are the free time.
                Dim tiempos As Long() = campos.Skip(1).Take(8).Select(Function(c) CLng(c)).ToArray
                Dim total As Long = tiempos.Sum, ocupado As Long = total - tiempos(3) - tiempos(4)
                Dim antes As Long() = Nothing
                If Not previas.TryGetValue(campos(0), antes) Then antes = {0, 0}
                previas(campos(0)) = {ocupado, total}
                lista.Add(New Procesador With {.LoadPercentage = If(total > antes(1), CInt(100 * (ocupado - antes(0)) \ (total - antes(1))), 0)})
            Next
            Return lista
        End Function
    End Class

    Public Class Procesador
        Public Property LoadPercentage As Integer
    End Class

End Module
