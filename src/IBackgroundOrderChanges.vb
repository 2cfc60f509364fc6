''' <summary>
''' COM-visible interface under a fixed Guid using the IUnknown layout, with no members declared
''' beyond those IUnknown already supplies.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)>
<System.Runtime.InteropServices.Guid("36214476-7D57-429B-9475-A38B76428AE7")>
<System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IBackgroundOrderChanges
End Interface
