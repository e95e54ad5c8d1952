' Stand-in for WMI (System.Management), which Mono lacks: only what VolumeSerialNumber and ObtenerSerie
' call. "SELECT * FROM Win32_DiskDrive" lists this machine's disks from /sys/block, with Model and
' InterfaceType read from there.
Namespace System.Management

    Public Class ManagementObjectSearcher
        Private consulta As String

        Public Sub New(ByVal queryString As String)
            consulta = queryString
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim lista As New List(Of ManagementObject)
            If consulta.ToUpper.Contains("WIN32_DISKDRIVE") AndAlso Directory.Exists("/sys/block") Then
                For Each bloque As String In Directory.GetDirectories("/sys/block")
                    Dim disp As String = Path.Combine(bloque, "device")
                    If Not Directory.Exists(disp) Then Continue For
                    Dim disco As New ManagementObject
                    disco.Propiedades("Model") = Leer(disp, "model", Leer(disp, "vendor", ""))
                    Dim modalias As String = Leer(disp, "uevent", "").Split(vbLf).FirstOrDefault(Function(l) l.StartsWith("MODALIAS="))
                    disco.Propiedades("InterfaceType") = If(modalias Is Nothing, "", modalias.Substring(9).Split(":"c)(0).ToUpper)
                    lista.Add(disco)
                Next
            End If
            Return New ManagementObjectCollection(lista)
        End Function

        Private Shared Function Leer(ByVal carpeta As String, ByVal nombre As String, ByVal porDefecto As String) As String
            Dim fichero As String = Path.Combine(carpeta, nombre)
            Return If(File.Exists(fichero), File.ReadAllText(fichero).Trim, porDefecto)
        End Function
    End Class

    Public Class ManagementObject
        Friend Propiedades As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return Propiedades(propertyName)
            End Get
        End Property
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable
        Private objetos As List(Of ManagementObject)

        Friend Sub New(ByVal lista As List(Of ManagementObject))
            objetos = lista
        End Sub

        Public Function GetEnumerator() As ManagementObjectEnumerator
            Return New ManagementObjectEnumerator(objetos)
        End Function

        Private Function GetEnumeratorBase() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        Public Class ManagementObjectEnumerator
            Implements IEnumerator, IDisposable
            Private objetos As List(Of ManagementObject)
            Private pos As Integer = -1

            Friend Sub New(ByVal lista As List(Of ManagementObject))
                objetos = lista
            End Sub

            Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
                pos += 1
                Return pos < objetos.Count
            End Function

            Public ReadOnly Property Current As ManagementObject
                Get
                    Return objetos(pos)
                End Get
            End Property

            Private ReadOnly Property CurrentBase As Object Implements IEnumerator.Current
                Get
                    Return Current
                End Get
            End Property

            Public Sub Reset() Implements IEnumerator.Reset
                pos = -1
            End Sub

            Public Sub Dispose() Implements IDisposable.Dispose
            End Sub
        End Class
    End Class

End Namespace
