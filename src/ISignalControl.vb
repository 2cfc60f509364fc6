Imports System.Runtime.InteropServices

''' <summary>
''' <p>An internal mechanism for signaling the application that an event has occurred and should be handled.</p>
''' <p>Provides a mechanism for suspending and resuming various app functions in order to prevent unintended data 
''' from being presented the user nor passed along to the database for activities that occur during long running queries 
''' or processes which may have an adverse effect on the user's experience.</p>
''' </summary>
<Guid("CDA642EE-1BD7-48D9-8CFA-6241A89B1D5C")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
Partial Public Interface ISignalControl
	''' <summary>
  ''' The number of suspend signals issued by various aspects of the application
	''' </summary>
	''' <remarks>Not likely to be on a callable interface.  Included here for completeness</remarks>
	Readonly Property SuspendCount As Integer

	''' <summary>
	''' An indication of a query being executed against the database (typically returns anything other than an empty string if SuspendCount is not zero).
	''' </summary>
  ''' <returns>When not blank contains the source of the query that initiated the application suspension</returns>
	Readonly Property LastSuspendQuery() As String

	''' <summary>
  ''' The source of the current suspension event.
	''' </summary>
	''' <param name="Event">When specified (not blank), the Source of the suspension event (typically a class or form name).</param>
	Sub Suspend(ByVal [Event] As String)
End Interface
