' Declares the indexed collection of an order's detail lines, with a count, the highest line
' number and lookup by GUID.
Imports System.Runtime.InteropServices

<ComVisible(True)>
<Guid("AEA6D4C9-AB4D-4671-A07E-F4DAB1146388")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<CLSCompliant(False)>
Public Interface ISalesOrderDetails
    ''' <summary>
    ''' DispId 0 makes Index the default member, so callers can index the collection directly.
    ''' </summary>
    <DispId(0)>
    Default ReadOnly Property Index(DetailIndex As Integer) As ISalesOrderDetail
    ReadOnly Property Count As Integer
    ReadOnly Property HighLineNumber As Integer
    Function FindByGUIDOrderDetail(GUIDOrderDetail As String) As ISalesOrderDetail
End Interface
