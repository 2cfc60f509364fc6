' Declares a COM interface exposing a data-exchange log and a call that opens a shopping cart
' connector; it has no COMInteropClasses guard.
Imports System.Runtime.InteropServices
<Guid("63A54974-658D-47AD-854A-6DC135805793")>
<ComVisible(True)>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IConnectorState
        ReadOnly Property Log As IDataExchangeLog
        Function OpenConnector() As IShoppingCartConnector
End Interface
