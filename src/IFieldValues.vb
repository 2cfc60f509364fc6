Imports System.Runtime.InteropServices

''' <summary>
''' <p>Represents a set of distinct values for a given named column.</p>
''' <p>Used for keys and combo box lists for columns.</p>
''' </summary>
<ComVisible(True)> _
<Guid("8C533FD8-8BA9-43CB-9895-AC95852B5ACF")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
Public Interface IFieldValues
	''' <summary>
	''' Determines a sql statement is used to create and return the list of values
	''' </summary>
	ReadOnly Property FromSql() As Boolean

	''' <summary>
	''' Returns the selection criteria or the entire statement used to create or represent the list of values.
	''' </summary>
	ReadOnly Property Definition() As String
End Interface
