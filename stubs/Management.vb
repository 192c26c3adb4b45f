' Stand-in for WMI (System.Management), which Mono does not implement. Only the licence check of
' Form1_Load uses it: the SerialNumber of Win32_PhysicalMedia is read from the first physical disk
' under /sys/block. A property that cannot be read is Nothing, as WMI gives it.
Imports System.IO

Namespace Global.System.Management

    Public Class ManagementObject
        Public ReadOnly Property Properties As New PropertyDataCollection

        Public Sub New(ruta As String)
            Dim serial As String = Nothing
            If Directory.Exists("/sys/block") Then
                Dim discos = Directory.GetDirectories("/sys/block")
                Array.Sort(discos)
                For Each disco As String In discos
                    Dim nombre As String = Path.GetFileName(disco)
                    ' Virtual devices (loop, zram, ram, dm, md) have no device link; sr is an optical drive.
                    If Not Directory.Exists(disco & "/device") Or nombre.StartsWith("sr") Then Continue For
                    For Each archivo As String In {disco & "/serial", disco & "/device/serial"}
                        If File.Exists(archivo) Then serial = File.ReadAllText(archivo).Trim()
                        If serial <> "" Then Exit For
                    Next
                    Exit For
                Next
            End If
            If serial <> "" Then Properties.Valores("SerialNumber") = serial
        End Sub
    End Class

    Public Class PropertyDataCollection
        Friend ReadOnly Valores As New Dictionary(Of String, Object)

        Default Public ReadOnly Property Item(propertyName As String) As PropertyData
            Get
                Dim valor As Object = Nothing
                Valores.TryGetValue(propertyName, valor)
                Return New PropertyData(valor)
            End Get
        End Property
    End Class

    Public Class PropertyData
        Public ReadOnly Property Value As Object

        Friend Sub New(valor As Object)
            Value = valor
        End Sub
    End Class
End Namespace
