''' <summary>
''' IUnknown-based COM interface under its own Guid, declaring no members, so clients get only
''' IUnknown.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)>
<System.Runtime.InteropServices.Guid("0736A427-BD5B-4354-8F94-143D4CBA7795")>
<System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)>
Public Interface ICmdBarUtil
End Interface
