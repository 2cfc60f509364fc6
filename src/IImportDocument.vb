Imports ADODB
Imports Adodb.DataTypeEnum
Imports Adodb.FieldAttributeEnum
Imports System.Runtime.InteropServices

''' <summary>
''' IImportDocument is IUnknown-only with a fixed GUID, so its members are vtable slots in
''' declaration order. Add new members after CoerceIntoDatabaseField and leave the existing ones
''' where they are.
''' </summary>
<ComVisible(True)> _
<Guid("CD70D48C-A3BE-41f1-8F3F-9EDC0D7BA2BC")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
<CLSCompliant(False)> _
Public Interface IImportDocument

  ''' <summary>
  ''' Session is settable, while Mapping and Columns are read-only, so the mapping and column set
  ''' cannot be replaced through this interface.
  ''' </summary>
  Property Session() As ISession
  ReadOnly Property Mapping() As IImportMapping
  ReadOnly Property Columns() As IImpExpColumns
  ''' <summary>
  ''' ColumnKeys and ColumnValues have the same Hashtable type as IImpExpColumn.GetKeysAsDictionary
  ''' and GetValuesAsDictionary, but they belong to the document rather than a single column.
  ''' </summary>
  ReadOnly Property ColumnKeys() As Hashtable
  ReadOnly Property ColumnValues() As Hashtable
  ''' <summary>
  ''' Takes no SubdocumentID, unlike ApplyConversions and ApplyConversionsAndDefaultValue, so the
  ''' column is identified by InternalName alone.
  ''' </summary>
  Function ApplyValueLookupsAndConversions(ByVal InternalName As String, ByVal Value As String) As String

	''' <summary>
	''' ConstrainValuesToList is an argument, so the caller supplies it.
	''' IImpExpColumn.ConstrainValuesToList is one source of such a value, and LookupSqlValue takes
	''' the same flag.
	''' </summary>
	Function LookupValue(ByVal InternalName As String, ByVal InternalColumnDisplayName As String, ByVal Value As String, ByVal ConstrainValuesToList As Boolean) As String

  ''' <summary>
  ''' The input parameter is named for rows already produced by ShapeRows. All four ArrayLists are
  ''' ByVal, so the method can add to Errors, OutRows and OutConvertedRow but cannot replace the
  ''' caller's lists. The caller must therefore pass existing lists that are not Nothing in order to
  ''' receive results. AddErrorObject and AddError take Errors ByRef instead.
  ''' </summary>
  Sub ConvertRows(ByVal Errors As ArrayList, ByVal InShapedRows As ArrayList, ByVal OutRows As ArrayList, ByVal OutConvertedRow As ArrayList)

	''' <summary>
	''' Returns its result rather than filling an argument, so the caller passes the returned list
	''' on to ConvertRows as InShapedRows.
	''' </summary>
	Function ShapeRows(ByVal Rows As ArrayList) As ArrayList

  ''' <summary>
  ''' Logs Import Errors.
  ''' </summary>
  ''' <param name="GUIDImportSession">Current session from which errors arise.</param>
  ''' <param name="Row">Specifies the row from which errors arise</param>
  ''' <param name="Field">Specifies the import column.</param>
  ''' <param name="Value">Specifies the value from which the error arises.</param>
  ''' <param name="ErrorMsg">Gives a String of the error message.</param>
  ''' <remarks>Import errors can be written to import errors table.</remarks>
  Function LogImportError(ByVal GUIDImportSession As String, ByVal Row As Integer, ByVal Field As String, ByVal Value As String, ByVal ErrorMsg As String) As String

  ''' <summary>
  ''' Returns the display name based on the internal column name.
  ''' </summary>
  ''' <param name="SubdocumentID">ID of the subdocument.</param>
  ''' <param name="InternalName">The field's internal name (i.e. xcdc_1_namereadonly).</param>
  ''' <returns>The field's display name (i.e. Name), or a blank string.</returns>
  Function GetDisplayNameFromInternalName(ByVal SubdocumentID As String, ByVal InternalName As String) As String

  ''' <summary>
  ''' Returns whether a given value can be used as a string.
  ''' </summary>
  ''' <param name="Value">An object to be tested.</param>
  ''' <returns>Returns true if the test passes, else false.</returns>
  Function CanConvertToString(ByVal Value As Object) As Boolean

  ''' <summary>
  ''' Translates an error description created by ACCT into an error object
  ''' </summary>
  ''' <param name="Field">Specifies the field to which the error applies.</param>
  ''' <param name="Value">Specifies the value to which the error applies</param>
  ''' <param name="Description">Gives the error description.</param>
  Function CreateErrorObject(ByVal Field As String, ByVal Value As String, ByVal Description As String) As Hashtable

  ''' <summary>
  ''' Adds a specified error object to the generic error array.
  ''' </summary>
  ''' <param name="Errors">Specifies the Error Array used to store errors.</param>
  ''' <param name="ErrorObj">Specifies the error to be stored.</param>
  Sub AddErrorObject(ByRef Errors As ArrayList, ByVal ErrorObj As Hashtable)

  ''' <summary>
  ''' Adds a list of errors to the generic error array.
  ''' </summary>
  ''' <param name="Errors">Specifies the generic Error Array used to store errors.</param>
  ''' <param name="ErrorObjs">Specifies the Import Error array used to store errors.</param>
  Sub AddErrorObjects(ByRef Errors As ArrayList, ByVal ErrorObjs As ArrayList)

  ''' <summary>
  ''' Translates any import error into an error object for use by the calling function.
  ''' </summary>
  ''' <param name="Errors">The error array to be used in processing import documents.</param>
  ''' <param name="Field">Specifies the Field where the error occured.</param>
  ''' <param name="Value">Specifies the value that caused the error.</param>
  ''' <param name="Description">Textual details of what caused the error.</param>
  Function AddError(ByRef Errors As ArrayList, ByVal Field As String, ByVal Value As String, ByVal Description As String) As Hashtable

  ''' <summary>
  ''' Perform an inversion on a given Hashtable object.
  ''' </summary>
  ''' <param name="Dictionary">A given Hashtable object.</param>
  ''' <returns>Returns an inverted Hashtable.</returns>
  Function InvertDictionary(ByVal Dictionary As Hashtable) As Hashtable

  ''' <summary>
  ''' Applies the conversions defined for a column to a value.
  ''' </summary>
  ''' <param name="SubdocumentID">The ID of the Subdocument to be queried.</param>
  ''' <param name="InternalName">The internal name of the column.</param>
  ''' <param name="Value">The current work area value.</param>
  ''' <returns>Returns a string containing the final value.</returns>
  Function ApplyConversions(ByVal SubdocumentID As String, ByVal InternalName As String, ByVal Value As String) As String

  ''' <summary>
  ''' Does the same as ApplyConversions except it also obeys a default value.
  ''' </summary>
  ''' <param name="SubdocumentID">The ID of the Subdocument to be queried.</param>
  ''' <param name="InternalName">The internal name of the column.</param>
  ''' <param name="Value">The current work area value.</param>
  ''' <returns>Returns a string containing the final value.</returns>
  Function ApplyConversionsAndDefaultValue(ByVal SubdocumentID As String, ByVal InternalName As String, ByVal Value As String) As String

  ''' <summary>
  ''' Get the ValuesSql statement for a Field and perform a keyword replacement on value.
  ''' </summary>
  ''' <param name="Session">The current JaltaLor Session</param>
  ''' <param name="InternalColumnDisplayName">Gives the Column Display name.</param>
  ''' <param name="Value">Specifies the value to be used.</param>
  ''' <param name="ValuesSqlStatement">The sql statement that returns the valid values.</param>
  ''' <param name="ConstrainValuesToList">Indicates whether the value must be in the list.</param>
  Function LookupSqlValue(ByVal Session As ISession, ByVal InternalColumnDisplayName As String, ByVal Value As String, ByVal ValuesSqlStatement As String, ByVal ConstrainValuesToList As Boolean) As String


  ''' <summary>
  ''' Counts the records that were modified.
  ''' </summary>
  ''' <param name="rs">An ADODB.Recordset object.</param>
  ''' <returns>The number of modified records.</returns>
  Function CountModifiedRecords(ByVal rs As Adodb.Recordset) As Integer

  ''' <summary> 
  ''' Counts the records that were inserted.
  ''' </summary>
  ''' <param name="rs">An ADODB.Recordset object.</param>
  ''' <returns>The number of new records.</returns>
  Function CountNewRecords(ByVal rs As Adodb.Recordset) As Integer


  ''' <summary>
  ''' Converts a value to the type required by a field.
  ''' </summary>
  ''' <param name="DisplayName">Specifies the DisplayName of the field.</param>
  ''' <param name="Result">Specifies the value being changed; as Ref.</param>
  ''' <param name="FieldType">Specifies the ADO FieldType of the column value that's being checked.</param>
  ''' <param name="FieldAttributes">Specifies the ADODB.FieldAttributeEnum Value.</param>
  ''' <param name="DefinedSize">Defines the native field size.</param>
  ''' <param name="Value">Specifies the value to convert.</param>
  ''' <param name="WriteToDb">Specifies whether the function should shift the value or not.</param>
  ''' <param name="CoerceNullStringValueToNull">Specifies whether an empty string value should be converted to an ADO Null value.</param>
  ''' <param name="NullStringValue">Specifies a null value [optional].</param>
  ''' <remarks>Force any VB Variant to be convertable into a value compatible with the ADO recordset column.</remarks>
  Sub CoerceIntoVariable(ByVal DisplayName As String, ByRef Result As Object, ByVal FieldType As ADODB.DataTypeEnum, ByVal FieldAttributes As ADODB.FieldAttributeEnum, ByVal DefinedSize As Integer, ByVal Value As Object, ByVal WriteToDb As Boolean, Optional ByVal CoerceNullStringValueToNull As Boolean = True, Optional ByVal NullStringValue As String = "")

  ''' <summary>
  ''' Coerce a value into a Field of an ADORecordSet
  ''' </summary>
  ''' <param name="DisplayName">Specifies the DisplayName of the field.</param>
  ''' <param name="Field">Specifies the currently accessed Field.</param>
  ''' <param name="Value">Specifies the value to convert.</param>
  ''' <param name="WriteToDb">Specifies whether the function should shift the value or not.</param>
  ''' <param name="CoerceNullStringValueToNull">Specifies whether an empty string value should be converted to an ADO Null value.</param>
  ''' <param name="NullStringValue">Specifies a null value [optional].</param>
  ''' <remarks> Forces any VB Variant to be convertable into a value compatible with the ADO recordset column.</remarks>
  Sub CoerceIntoDatabaseField(ByVal DisplayName As String, ByVal Field As ADODB.Field, ByVal Value As Object, ByVal WriteToDb As Boolean, Optional ByVal CoerceNullStringValueToNull As Boolean = True, Optional ByVal NullStringValue As String = "", Optional ByRef PromptToTruncate As Boolean = False, Optional ByRef Warnings As String = "")

End Interface
