Imports System.Runtime.InteropServices

''' <summary>
''' Represents a list of field values.  Used with FieldValue object.
''' </summary>
<ComVisible(True)> _
<Guid("96EC0AD6-D32A-40E1-ABDB-EBC448F33D2C")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
Public Interface IFieldValueList

	''' <summary>
	''' The count of the list.
	''' </summary>
	''' <remarks>0 = empty; negative not allowed.</remarks>
	ReadOnly Property Count() As Integer

	''' <summary>
	''' Returns evidence of a given column name in the list.
	''' </summary>
	Function ContainsField(ByVal ColumnName As String) As Boolean

	''' <summary>
	''' Returns a specified item in the list
	''' </summary>
	Function Item(ByVal ColumnName As String) As IFieldValues
End Interface
