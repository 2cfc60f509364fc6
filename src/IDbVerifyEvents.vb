Imports System.Runtime.InteropServices

 ''' <summary>
 ''' Notifies the client that an event has occurred during processing.
 ''' </summary>
<ComVisible(True)> _
<Guid("C7844E38-3512-4EE2-9908-F4C5B2606BB3")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
Public Interface IDBVerifyEvents
	''' <summary>
	''' Clients implement this method, so changing its parameters breaks every compiled event
	''' sink.
	''' </summary>
	Sub StatusLog(ByVal MsgType As DBVStatusTypes, ByVal DBObject As DBVObjectTypes, ByVal ObjectName As String, ByVal Message As String, ByVal Percentage As Integer)
End Interface
