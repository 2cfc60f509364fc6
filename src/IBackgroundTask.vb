''' <summary>
''' IUnknown-based COM interface with its own Guid; IShippingWorkstationSync's four Queue methods
''' return it; no members.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)>
<System.Runtime.InteropServices.Guid("CFFBCB0B-67E3-4903-880B-AF2FA0587172")>
<System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IBackgroundTask
End Interface
