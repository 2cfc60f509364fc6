Imports System.Runtime.InteropServices

''' <summary>
''' Assign an event handler to the DBVerify events.
''' </summary>
<ComVisible(True)> _
<Guid("AAAC49AE-AB5C-4C0A-83A1-AB9B6240A9C5")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
Public Interface IDBVerifyEventHookup

	''' <summary>
	''' Add an event object.
	''' </summary>
	''' <returns>Cookie</returns>
  Function Add(ByVal ComObject As IDBVerifyEvents) As Integer

	''' <summary>
	''' Remove a ComObject from the Cookie Jar
	''' </summary>
	''' <param name="Cookie">The cookie to be removed.</param>
	Sub Remove(ByVal Cookie As Integer)
End Interface
