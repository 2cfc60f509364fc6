Imports System.Runtime.InteropServices

''' <summary>
''' Extends a standard exception object
''' </summary>
<ComVisible(True)> _
<Guid("484BCB66-9035-4206-90F4-7EE3CC012A63")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
Public Interface IException

	''' <summary>
	''' Unique Error Code
	''' </summary>
	ReadOnly Property ErrorCode() As Integer

	''' <summary>
	''' The message to displayed to the user
	''' </summary>
	ReadOnly Property Message() As String

	''' <summary>
	''' Where the exception occured
	''' PROJECT.CLASS.SUBROUTINE
	''' </summary>
	Overloads Property Source() As String

	''' <summary>
	''' Convert this exception to a readable string
	''' Identical to Message
	''' </summary>
	Shadows Function ToString() As String

	''' <summary>
	''' The complete path to the source file.
	''' </summary>
	ReadOnly Property SourceFile() As String

	''' <summary>
	''' The full name of the subroutine in which this exception occured
	''' </summary>
	ReadOnly Property Subroutine() As String

	''' <summary>
	''' Address of the stack
	''' </summary>
	''' <remarks>
	''' The stack contains the call to the source file (interfaces layer) and the call the caused the error (implementation layer)
	''' </remarks>
	ReadOnly Property Stack() As String

	''' <summary>
	''' The full type name of this exception
	''' </summary>
	ReadOnly Property FullTypeName() As String

End Interface
