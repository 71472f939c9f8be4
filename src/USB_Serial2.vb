Imports System.Management
''' <summary>
''' Reads the serial number of the computer's first physical disk through WMI.
''' </summary>
Public Class USB_Serial2
    Public Function GetSerialNumber() As String
        Dim searcher As New ManagementObjectSearcher("SELECT SerialNumber FROM Win32_PhysicalMedia")
        For Each disk As ManagementObject In searcher.Get()
            If disk("SerialNumber") IsNot Nothing Then
                Return Trim(disk("SerialNumber").ToString)
            End If
        Next
        Return ""
    End Function
End Class
