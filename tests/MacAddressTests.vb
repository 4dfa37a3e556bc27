''' <summary>
''' Checks that GetMAC, given the host's first DNS address, returns the hyphen-separated hex
''' physical address of the interface that owns that address, and that non-address text throws
''' FormatException.
''' </summary>
Public Class MacAddressTests
    <Fact>
    Public Sub GetMACOfTheHostAddressIsItsInterfaceAddress()
        Dim address As Net.IPAddress = Net.Dns.GetHostByName(Net.Dns.GetHostName).AddressList(0)
        Dim owner As NetworkInterface = NetworkInterface.GetAllNetworkInterfaces().First(
            Function(n) n.GetIPProperties().UnicastAddresses.Any(Function(u) u.Address.Equals(address)))
        Assert.Equal(BitConverter.ToString(owner.GetPhysicalAddress().GetAddressBytes()), Form1.GetMAC(address.ToString))
    End Sub

    <Fact>
    Public Sub GetMACOfMalformedTextThrows()
        Assert.Throws(Of FormatException)(Function() Form1.GetMAC("pas une adresse"))
    End Sub
End Class
