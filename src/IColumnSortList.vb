''' <summary>
''' COM-visible interface with a fixed Guid, IUnknown-based, whose body declares no members at all.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)>
<System.Runtime.InteropServices.Guid("E5858241-D72E-4B85-BC44-CAB1AE8FF703")>
<System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IColumnSortList
End Interface
