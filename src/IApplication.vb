''' <summary>
''' IUnknown-based COM interface with a fixed Guid; it declares no members beyond what IUnknown
''' gives.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)>
<System.Runtime.InteropServices.Guid("5A542968-4758-4FA7-8D72-D9F96F92292B")>
<System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IApplication
End Interface
