' Stand-in for the one WMI object of System.Management that modGeneral.GetHDDSerialNumber reads (Mono's
' System.Management throws NotImplementedException). Win32_LogicalDisk's VolumeSerialNumber is answered from
' this machine: the first eight hex digits of /etc/machine-id, upper case.
Namespace Global.System.Management
    Public Class ManagementObject
        Private ReadOnly values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Sub New(ByVal path As String)
        End Sub

        Public Sub [Get]()
            Dim id As String = IO.File.ReadAllText("/etc/machine-id").Trim
            values("VolumeSerialNumber") = id.Substring(0, 8).ToUpperInvariant
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return values(name)
            End Get
        End Property
    End Class
End Namespace
