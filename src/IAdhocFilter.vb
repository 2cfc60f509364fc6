''' <summary>
''' COM-visible IUnknown-based interface with a fixed Guid that declares no members of its own.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)>
<System.Runtime.InteropServices.Guid("768AB87D-D4C5-4DC3-B6E6-F3734FDE4EF3")>
<System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IAdhocFilter
End Interface
