' Declares a COM contract that reports a connector's web store type and its state object.
Imports System.Runtime.InteropServices

<ComVisible(True)>
<Guid("DD5D6CC8-2695-4073-AD95-0E4D398C7A4C")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IShoppingCartConnector
    ReadOnly Property WebStoreType As String
    ReadOnly Property State As IConnectorState
End Interface
