Imports System.Net.NetworkInformation
Public Class MacAddress

    ''' <summary>
    ''' Interfaces are scanned in the order the system returns them. The loop stops at the first
    ''' non-empty physical address, and that address is read again to return it as a hex string.
    ''' </summary>
    Public Function getMacAddress() As String
        Dim nics As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces()
        Dim index As Integer
        For index = 0 To nics.Length - 1
            If nics(index).GetPhysicalAddress().ToString() <> "" Then
                Exit For
            End If
        Next
        Return nics(index).GetPhysicalAddress().ToString()
    End Function

End Class
