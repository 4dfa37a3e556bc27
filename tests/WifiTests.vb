''' <summary>
''' Each test gets a fresh temporary file and points WLAN_NETWORKS at it. The first test fills it
''' with two network lines and expects Form1 to show the starred network's name, signal, CCMP cipher
''' and host address. The second test deletes the file and expects GetAvailableNetworkList to throw
''' Win32Exception. Dispose then clears the variable and removes the file.
''' </summary>
Public Class WifiTests
    Implements IDisposable

    Private ReadOnly networks As String = IO.Path.GetTempFileName()

    <Fact>
    Public Sub LoadShowsTheConnectedNetworkAndTheHostAddress()
        IO.File.WriteAllText(networks, "*55 4 Connecte" & vbLf & "64 2 Dernier Reseau" & vbLf)
        Environment.SetEnvironmentVariable("WLAN_NETWORKS", networks)
        Using form As New Form1()
            form.Show()
            Assert.Equal("Connecte", form.Controls("Label8").Text)
            Assert.Equal("55%", form.Controls("Label11").Text)
            Assert.Equal("CCMP", form.Controls("Label13").Text)
            Assert.Equal(Net.Dns.GetHostByName(Net.Dns.GetHostName).AddressList(0).ToString, form.Controls("Label9").Text)
        End Using
    End Sub

    <Fact>
    Public Sub AnErrorCodeOfTheWlanServiceThrowsWin32Exception()
        IO.File.Delete(networks)
        Environment.SetEnvironmentVariable("WLAN_NETWORKS", networks)
        Dim wifi As NativeWifi.WlanClient.WlanInterface = New NativeWifi.WlanClient().Interfaces.Single()
        Assert.Throws(Of ComponentModel.Win32Exception)(Function() wifi.GetAvailableNetworkList(0))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("WLAN_NETWORKS", Nothing)
        IO.File.Delete(networks)
    End Sub
End Class
