Imports InfoReseau.NativeWifi
Public Class Form1
    Public Declare Function SendARP Lib "iphlpapi.dll" (ByVal DestIP As UInteger, ByVal SrcIP As UInteger, ByVal pMacAddr As Byte(), ByRef PhyAddrLen As Integer) As Integer

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        Process.Start("https://fentaro.example/accueil")
    End Sub
    ''' <summary>
    ''' Parse throws on malformed text and IPAddress.Address throws for IPv6. The buffer holds 7
    ''' bytes because VB sizes arrays by upper bound; SendARP shrinks PhyAddrLen to the reply, so 6
    ''' bytes give "00-1A-2B-3C-4D-5E".
    ''' </summary>
    Public Shared Function GetMAC(StringIPAddress As String) As String
        Dim destAddress As System.Net.IPAddress = System.Net.IPAddress.Parse(StringIPAddress)

        ' Declare the PhysAddrLen as this is the length of the
        ' physical address and is required to pass into the
        ' SendARP function call.
        Dim PhyAddrLen As Integer

        ' Define a BYTE array to hold
        ' the physical address of the destination.
        Dim pMacAddr As Byte() = New Byte(6) {}


        ' PhyAddrLen specifies the length of the physical
        ' address. Before the call it needs to be initialized
        ' as the size of the MacAddr array of BYTES. The len
        ' of the byte array in .NET is stored in the Length
        ' property for arrays.
        PhyAddrLen = pMacAddr.Length


        ' Use the SendARP Windows IP Helper API to get
        ' the Media Access Control (MAC) Address for the
        ' Remote IPAddress. An address it cannot resolve gives an empty string.
        If SendARP(CUInt(destAddress.Address), 0, pMacAddr, PhyAddrLen) <> 0 Then
            Return String.Empty
        End If

        ' Convert the Byte Array to a String.
        Return BitConverter.ToString(pMacAddr, 0, PhyAddrLen)
    End Function
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim client As New WlanClient()
        Dim Entry As Net.IPHostEntry

        Entry = Net.Dns.GetHostByName(Net.Dns.GetHostName)

        ' GetValue(0) throws when the host has no address.
        Label9.Text = Entry.AddressList.GetValue(0).ToString
        For Each wlanIface As WlanClient.WlanInterface In client.Interfaces
            Dim networks As Wlan.WlanAvailableNetwork() = wlanIface.GetAvailableNetworkList(0)
            ' Only the network the interface is connected to fills the Wi-Fi labels.
            For Each network As Wlan.WlanAvailableNetwork In networks
                ' Trimming drops the NUL padding of the SSID buffer; non-ASCII bytes decode as
                ' "?".
                If (network.flags And Wlan.AvailableNetworkConnected) <> 0 Then
                    Label8.Text = System.Text.Encoding.ASCII.GetString(network.dot11Ssid.SSID).Trim(vbNullChar)
                    Label11.Text = network.wlanSignalQuality.ToString() & "%"
                    Label13.Text = network.dot11DefaultCipherAlgorithm.ToString()
                End If
                Dim strIP As String = System.Net.Dns.GetHostByName(System.Net.Dns.GetHostName).AddressList.GetValue(0).ToString
                Label7.Text = GetMAC(strIP)
            Next
        Next
    End Sub

        ''' <summary>
        ''' End stops the process at once, so FormClosing and FormClosed never run.
        ''' </summary>
        Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
                End
        End Sub
    End Class
