Imports System.Runtime.InteropServices

''' <summary>
''' Stream to hold debug information.
''' </summary>
''' <remarks>
''' Properties:
'''		SignalControl
''' Methods:
'''	Clear
''' </remarks>
<ComVisible(True)> _
<Guid("7AEC945F-A3C7-4BAB-9744-3D22011D5A0B")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
Public Interface IDataExchangeLog
	''' <summary>
	''' Clears the internal table and resets it to zero.
	''' </summary>
	Sub Clear()

	''' <summary>
	''' Returns the number of rows currently contained in the table.
	''' </summary>
	''' <remarks>When an empty table has been established its value starts at zero.</remarks>
	Readonly Property Count() As Integer

	''' <summary>
	''' Return a specified message line.
	''' </summary>
	''' <param name="RowIndex">Reference to a given row detailed in a given message</param>
	''' <param name="Time">The time the row was created.</param>
	''' <param name="Line">The starting value of the description.</param>
	''' <param name="Note">Extended details concerning the line's entry.</param>
	''' <param name="Type">A specific value from the Log's exchange type, pertaining to a given message.</param>
	''' <param name="Ex">An Exception, if one occured.</param>
	Sub GetRow(ByVal RowIndex As Integer, ByRef Time As DateTime, ByRef Line As String, ByRef Note As String, ByRef Type As Integer, ByRef Ex As System.Exception)

	''' <summary>
	''' Return data from the recordset associated with the Log.
	''' </summary>
	''' <param name="RowIndex">Reference to a given row detailed in a given message</param>
	''' <param name="ColumnName">Defines a specific column within the table.</param>
	Function GetRowValue(ByVal RowIndex As Integer, ByVal ColumnName As String) As Object

	''' <summary>
	''' Trims the log, keeping only the specified message count.
	''' </summary>
	'''<param name="Count">The count is the last [n] messages to keep.  If set greater than zero the Log will be trimmed to that count. </param>
	''' <returns>The resulting count</returns>
	Function Trim(ByVal Count As Integer) As Integer
	''' <summary>
	''' The control object responsible for receiving events and notification.
	''' </summary>
	Property SignalControl() As ISignalControl
End Interface
