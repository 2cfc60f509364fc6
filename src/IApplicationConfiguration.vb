''' <summary>
''' COM-visible interface with its own Guid and IUnknown layout, declaring no members, so its vtable
''' is IUnknown's alone.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)>
<System.Runtime.InteropServices.Guid("152A5B07-83E0-4BB6-BFE2-EAF93C18B4F1")>
<System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IApplicationConfiguration
End Interface
