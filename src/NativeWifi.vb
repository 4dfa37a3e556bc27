Namespace NativeWifi

    ''' <summary>
    ''' The native WLAN API of Windows (wlanapi.dll) and the layouts it fills.
    ''' </summary>
    Public Class Wlan
        ' WLAN_INTERFACE_INFO: a GUID, then WCHAR strInterfaceDescription[256] and the state.
        Friend Const InterfaceInfoSize As Integer = 532
        ' dwNumberOfItems and dwIndex come before the items of every WLAN list.
        Friend Const ListHeaderSize As Integer = 8
        ' The dwFlags bit of the network that an interface is connected to.
        Public Const AvailableNetworkConnected As UInteger = 1

        ''' <summary>
        ''' Returns 0 on success or a Win32 error code, which ThrowIfError turns into an exception;
        ''' on success the new handle is written to clientHandle.
        ''' </summary>
        <DllImport("wlanapi.dll")>
        Public Shared Function WlanOpenHandle(clientVersion As UInteger, reserved As IntPtr, <Out> ByRef negotiatedVersion As UInteger, <Out> ByRef clientHandle As IntPtr) As Integer
        End Function

        <DllImport("wlanapi.dll")>
        Public Shared Function WlanCloseHandle(clientHandle As IntPtr, reserved As IntPtr) As Integer
        End Function

        ''' <summary>
        ''' On success the list is allocated by the WLAN service and must be released with
        ''' WlanFreeMemory, which ReadList does.
        ''' </summary>
        <DllImport("wlanapi.dll")>
        Public Shared Function WlanEnumInterfaces(clientHandle As IntPtr, reserved As IntPtr, <Out> ByRef interfaceList As IntPtr) As Integer
        End Function

        ''' <summary>
        ''' The GUID is passed ByRef because the native function takes a pointer to it.
        ''' </summary>
        <DllImport("wlanapi.dll")>
        Public Shared Function WlanGetAvailableNetworkList(clientHandle As IntPtr, ByRef interfaceGuid As Guid, flags As UInteger, reserved As IntPtr, <Out> ByRef availableNetworkList As IntPtr) As Integer
        End Function

        <DllImport("wlanapi.dll")>
        Public Shared Sub WlanFreeMemory(pointer As IntPtr)
        End Sub

        ''' <summary>
        ''' WPA_UseGroup and RSN_UseGroup share &amp;H100, so formatting that value as text may give
        ''' either name.
        ''' </summary>
        Public Enum Dot11CipherAlgorithm As UInteger
            None = 0
            WEP40 = 1
            TKIP = 2
            CCMP = 4
            WEP104 = 5
            WPA_UseGroup = &H100
            RSN_UseGroup = &H100
            WEP = &H101
            ''' <summary>
            ''' The UI suffix keeps these literals unsigned; without it, &amp;H80000000 would be a
            ''' negative Integer.
            ''' </summary>
            IHV_Start = &H80000000UI
            IHV_End = &HFFFFFFFFUI
        End Enum

        <StructLayout(LayoutKind.Sequential)>
        Public Structure Dot11Ssid
            ''' <summary>
            ''' Only the first SSIDLength bytes of the 32-byte SSID array hold the name.
            ''' </summary>
            Public SSIDLength As UInteger
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=32)>
            Public SSID As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
        Public Structure WlanAvailableNetwork
            ''' <summary>
            ''' With the Unicode charset this is an inline buffer of 256 UTF-16 characters (512
            ''' bytes), and the string is read up to its first null.
            ''' </summary>
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=256)>
            Public profileName As String
            Public dot11Ssid As Dot11Ssid
            Public dot11BssType As UInteger
            Public numberOfBssids As UInteger
            ''' <summary>
            ''' Boolean fields in this structure marshal as 4-byte Win32 BOOL values, matching the
            ''' native layout.
            ''' </summary>
            Public networkConnectable As Boolean
            Public wlanNotConnectableReason As UInteger
            Public numberOfPhyTypes As UInteger
            ''' <summary>
            ''' Always eight slots; numberOfPhyTypes says how many are valid.
            ''' </summary>
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)>
            Public dot11PhyTypes As UInteger()
            Public morePhyTypes As Boolean
            Public wlanSignalQuality As UInteger
            Public securityEnabled As Boolean
            Public dot11DefaultAuthAlgorithm As UInteger
            Public dot11DefaultCipherAlgorithm As Dot11CipherAlgorithm
            Public flags As UInteger
            Public reserved As UInteger
        End Structure

        ' Reads the items of a WLAN list, itemSize bytes apart, and frees the list.
        Friend Shared Function ReadList(Of T)(list As IntPtr, itemSize As Integer) As T()
            Try
                ' The first Int32 of the list is dwNumberOfItems, so the upper bound is the count
                ' minus one: 3 items give result(2), and 0 items give an empty array.
                Dim result(Marshal.ReadInt32(list) - 1) As T
                For i As Integer = 0 To result.Length - 1
                    ' Item i starts after the 8-byte header; for interfaces (itemSize 532) item 1
                    ' is at offset 540, and reading a Guid there takes only its first 16 bytes,
                    ' the interface GUID.
                    result(i) = Marshal.PtrToStructure(Of T)(list + ListHeaderSize + i * itemSize)
                Next
                Return result
            Finally
                ' The list is freed even when reading throws; PtrToStructure has already copied
                ' each item into managed memory.
                WlanFreeMemory(list)
            End Try
        End Function

        ''' <summary>
        ''' Any nonzero code becomes a Win32Exception carrying that code and its system message.
        ''' </summary>
        Friend Shared Sub ThrowIfError(errorCode As Integer)
            If errorCode <> 0 Then
                Throw New Win32Exception(errorCode)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' A client of the WLAN service, with the Wi-Fi interfaces it lists.
    ''' </summary>
    Public Class WlanClient
        ''' <summary>
        ''' Set once by the constructor and used by Interfaces and by every WlanInterface through
        ''' its client.
        ''' </summary>
        Private clientHandle As IntPtr

        Public Sub New()
            Dim negotiatedVersion As UInteger
            ' Requests client version 2; the negotiated version is ignored, and a failure throws
            ' from the constructor.
            Wlan.ThrowIfError(Wlan.WlanOpenHandle(2, IntPtr.Zero, negotiatedVersion, clientHandle))
        End Sub

        ''' <summary>
        ''' The handle is closed only when the garbage collector finalizes the client, as there is
        ''' no Dispose.
        ''' </summary>
        Protected Overrides Sub Finalize()
            Wlan.WlanCloseHandle(clientHandle, IntPtr.Zero)
        End Sub

        Public ReadOnly Property Interfaces As WlanInterface()
            Get
                Dim list As IntPtr
                Wlan.ThrowIfError(Wlan.WlanEnumInterfaces(clientHandle, IntPtr.Zero, list))
                ' Each WlanInterface keeps a reference to this client, which keeps the client and
                ' its handle alive while interfaces are in use.
                Return Wlan.ReadList(Of Guid)(list, Wlan.InterfaceInfoSize).Select(Function(guid) New WlanInterface(Me, guid)).ToArray()
            End Get
        End Property

        Public Class WlanInterface
            Private ReadOnly client As WlanClient
            Private interfaceGuid As Guid

            Friend Sub New(client As WlanClient, interfaceGuid As Guid)
                Me.client = client
                Me.interfaceGuid = interfaceGuid
            End Sub

            Public Function GetAvailableNetworkList(flags As UInteger) As Wlan.WlanAvailableNetwork()
                Dim list As IntPtr
                Wlan.ThrowIfError(Wlan.WlanGetAvailableNetworkList(client.clientHandle, interfaceGuid, flags, IntPtr.Zero, list))
                ' The item stride is the marshaled size of WlanAvailableNetwork, so its field
                ' layout must match the native one exactly.
                Return Wlan.ReadList(Of Wlan.WlanAvailableNetwork)(list, Marshal.SizeOf(GetType(Wlan.WlanAvailableNetwork)))
            End Function
        End Class
    End Class
End Namespace
