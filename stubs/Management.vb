' Stand-in for System.Management (WMI), which Mono does not implement, compiled into the program
' so that it takes the place of Mono's. It answers the query for disk serial numbers
' (Win32_PhysicalMedia or Win32_DiskDrive) with this machine's own identity: /etc/machine-id.
Imports System.Text.RegularExpressions

Namespace Global.System.Management

    Public Class ManagementObjectSearcher
        Private ReadOnly query As String

        Public Sub New(ByVal queryString As String)
            query = queryString
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim found As New ManagementObjectCollection
            If Regex.IsMatch(query, "\bfrom\s+Win32_(PhysicalMedia|DiskDrive)\b", RegexOptions.IgnoreCase) Then
                Dim disk As New ManagementObject
                disk.Properties("SerialNumber") = IO.File.ReadAllText("/etc/machine-id").Trim()
                found.Add(disk)
            End If
            Return found
        End Function
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
    End Class

    Public Class ManagementObject
        Friend ReadOnly Properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return Properties(propertyName)
            End Get
        End Property
    End Class

End Namespace
