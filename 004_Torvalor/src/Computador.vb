Imports System.Net.NetworkInformation

Public Class Computador

    ''' <summary>
    ''' The physical (MAC) address of the first Ethernet interface of this computer (those that
    ''' are up first), as "00-1A-2B-3C-4D-5E"; an empty text when it has none.
    ''' </summary>
    Public Shared Function BUSCAR_ENDERECO_MAC_ETHERNET_DESTE_COMPUTADOR() As String
        For Each placa As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces().OrderBy(Function(p) p.OperationalStatus <> OperationalStatus.Up)
            If placa.NetworkInterfaceType = NetworkInterfaceType.Ethernet Then
                Return String.Join("-", placa.GetPhysicalAddress().GetAddressBytes().Select(Function(b) b.ToString("X2")))
            End If
        Next
        Return ""
    End Function

End Class
