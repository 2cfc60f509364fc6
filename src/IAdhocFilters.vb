''' <summary>
''' COM-visible interface under its own Guid, IUnknown-based, declaring no members, so clients see
''' only IUnknown.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)>
<System.Runtime.InteropServices.Guid("8EF0BD78-A65B-47BC-A937-CC5C4874ECA1")>
<System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IAdhocFilters
End Interface
