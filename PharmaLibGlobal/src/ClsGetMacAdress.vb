' Finds a MAC address for the IP given at construction and returns uppercase hex pairs joined by
' hyphens, or an empty string. Addresses whose text starts with "127", and calls to GetMyMacAdd,
' use the first local adapter that is Up and is neither tunnel nor loopback. Any other address is
' resolved by an ARP request through SendARP into a six-byte buffer.
Imports System
Imports System.Runtime.InteropServices
Imports System.Net
Imports System.Net.NetworkInformation

Public Class ClsGetMacAdress
    Private m_strIpAdress As String

    Sub New(ByVal strIpAddress As String)
        m_strIpAdress = strIpAddress
    End Sub

    Public Function GetMyMacAdd() As String
        Return GetMyMacAddress()
    End Function

    Public Function GetMacAddress() As String
        ' Parse runs before the loopback check, so an unparseable string throws even when it would
        ' have taken the local path.
        Dim objDestIP As System.Net.IPAddress = System.Net.IPAddress.Parse(m_strIpAdress)
        Dim MyMacAddress(5) As Byte
        Dim ipaddr As Int32
        Dim MacAddrLen As Int32

        If Mid(m_strIpAdress, 1, 3) = "127" Then
            Return GetMyMacAddress()
        Else
            ' The address bytes are reinterpreted as they are, which keeps network byte order in
            ' memory as SendARP expects.
            ipaddr = BitConverter.ToInt32(objDestIP.GetAddressBytes, 0)
            MacAddrLen = MyMacAddress.Length
            ' A nonzero result code means the lookup failed, and an empty string is returned,
            ' as GetMyMacAddress does when no adapter is found.
            If SendARP(ipaddr, 0, MyMacAddress, MacAddrLen) <> 0 Then
                Return ""
            End If
            ' Each byte is padded to two digits: for example, 10 gives "a", then "0a", then "0A"
            ' after ToUpper.
            Return String.Join("-", (From z As Byte In MyMacAddress Select Convert.ToString(z, 16).PadLeft(2, "0"c)).ToArray).ToUpper
        End If
    End Function
    Private Function GetMyMacAddress() As String
        Dim oNetInfs() As NetworkInterface = NetworkInterface.GetAllNetworkInterfaces
        Dim strMacAdress As String = ""

        For Each oNetInf As NetworkInterface In oNetInfs
            Dim oPhysicalAddress As System.Net.NetworkInformation.PhysicalAddress = oNetInf.GetPhysicalAddress
            If oNetInf.NetworkInterfaceType = NetworkInterfaceType.Tunnel Or
                oNetInf.NetworkInterfaceType = NetworkInterfaceType.Loopback Then
                Continue For
            End If
            Dim strPhysAddress As String = BitConverter.ToString(oPhysicalAddress.GetAddressBytes)
            ' The first adapter reporting Up wins, in the order GetAllNetworkInterfaces returns
            ' them.
            If oNetInf.OperationalStatus.ToString = "Up" Then
                strMacAdress = strPhysAddress
                Exit For
            End If
        Next

        Return strMacAdress
    End Function

    <DllImport("iphlpapi.dll", ExactSpelling:=True)>
    Private Shared Function SendARP(ByVal DestIP As Int32, ByVal SrcIP As Int32, ByVal pMacAddr() As Byte, ByRef PhyAddrLen As Int32) As Int32
    End Function
End Class
