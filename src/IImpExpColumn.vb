Imports ADODB
Imports Microsoft.VisualBasic
Imports System.Runtime.InteropServices

''' <summary>
''' Represents an import column that is defined based on VELVATRA data integrity rules.
''' </summary>
<ComVisible(True)> _
<Guid("83B8AB2B-CAB0-4271-93DF-E69DBFF249FE")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
<CLSCompliant(False)> _
Public Interface IImpExpColumn

	''' <summary>
	''' Holds or gets the import column name.
	''' </summary>
	Property InternalName() As String
	''' <summary>
	''' Holds or gets the name of the subdocumentID.
	''' </summary>
	Property SubdocumentID() As String
	''' <summary>
	''' Holds or gets the internal name of the column.
	''' </summary>
	Property InternalColumnName() As String
	''' <summary>
	''' Holds or gets the internal table name.
	''' </summary>
	Property InternalTableName() As String
	''' <summary>
	''' Holds or gets the default value.
	''' </summary>
	Property DefaultValue() As String
	''' <summary>
	''' Holds or gets the description.
	''' </summary>
	Property Description() As String
	''' <summary>
	''' Holds or gets the display name.
	''' </summary>
	Property DisplayName() As String
	''' <summary>
	''' Holds or gets the column's data type.
	''' </summary>
	Property DataType() As String
	''' <summary>
	''' Holds or gets the Fieldtype.
	''' </summary>
	Property FieldType() As String
	''' <summary>
	''' Holds or gets the MapGUID.
	''' </summary>
	Property MapGUID() As String
	''' <summary>
	''' Holds or gets the list of valid values.
	''' </summary>
	Property Values() As String
	''' <summary>
	''' Holds or gets the status of whether values are from a SQL statement
	''' </summary>
	Property ValuesAreFromSql() As Boolean
	''' <summary>
	''' Holds or gets the status of whether Constrainvalues To list is checked.
	''' </summary>
	Property ConstrainValuesToList() As Boolean
	''' <summary>
	''' Returns the key for a specific value. 
	''' </summary>
	''' <param name="Value">A column value.</param>
	''' <remarks>Default key and value are identical.</remarks>
	Function ConvertToKey(ByVal Value As String) As String

	''' <summary>
	''' Returns the value for a specific key.
	''' </summary>
	''' <param name="Value">A column value.</param>
	''' <remarks>Default key and value are identical.</remarks>
	Function ConvertToValue(ByVal Value As String) As String
	''' <summary>
	''' Returns the keys as a Hashtable for the column. If the column doesn't contain any values, returns an empty Hashtable.
	''' </summary>
	Function GetKeysAsDictionary() As Hashtable
	''' <summary>
	''' Returns the values as a Hashtable for the column. If the column doesn't contain any values, returns an empty Hashtable.
	''' </summary>
	Function GetValuesAsDictionary() As Hashtable
	''' <summary>
	''' Returns the inverted key/value pairs as a Hashtable. If the column is not defined with key/value pairs, returns null. 
	''' </summary>
	''' <remarks>
	'''If 2 values have the same key, we return the first.
	'''This is different than import which returned the last.  This is because this function is primarily used by the 
	'''export which should only export one of the values.
	''' </remarks>
	Function GetValuesAsInvertedDictionary() As Hashtable

	''' <summary>
	''' Returns the keys and values as an ADO Recordset for the column. If the column contains no values, returns an empty Recordset.
	''' </summary>
	''' <returns>An ADO Recordset with columns Key and Value</returns>
	Function GetValuesAsRS(Optional ByVal WithNullRow As Boolean = False) As Recordset

End Interface
