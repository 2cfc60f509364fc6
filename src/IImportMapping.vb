Imports ADODB
Imports System.Runtime.InteropServices

''' <summary>
''' Represents a user-defined import template.
''' Holds the fields that define the table and column mappings.
''' </summary>
<ComVisible(True)> _
<Guid("E02D2C06-CF59-415c-9B3B-3A7290CB21F1")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
<CLSCompliant(False)> _
Public Interface IImportMapping

	''' <summary>
	''' GUID of the template.
	''' </summary>
	Property GUIDTemplate() As String

	''' <summary>
	''' ID of the template.
	''' </summary>
	Property TemplateID() As String

	''' <summary>
	''' Name of the template.
	''' </summary>
	Property TemplateName() As String

	''' <summary>
	''' Description of the template.
	''' </summary>
	Property Description() As String

	''' <summary>
	''' Ignores the template if set to False.
	''' </summary>
	Property Active() As Boolean

	''' <summary>
	''' DocumentID of the Import document.
	''' </summary>
	Property DocumentID() As String

	''' <summary>
	''' Allow inserting of new data.
	''' </summary>
	Property Insert() As Boolean

	''' <summary>
	''' Allow updating of existing data.
	''' </summary>
	Property Update() As Boolean

	''' <summary>
	''' Allow zero or empty value to overwrite the current data.
	''' </summary>
	Property UpdateWithBlanks() As Boolean

	''' <summary>
	''' Adds a conversion
	''' </summary>
	''' <param name="SubdocumentID">Subdocument ID of the column</param>
	''' <param name="InternalName">Internal name of the column</param>
	''' <param name="FromValue">Value to convert from</param>
	''' <param name="ToValue">Value to convert to</param>
	Sub AddConversion(ByVal SubdocumentID As String, ByVal InternalName As String, ByVal FromValue As String, ByVal ToValue As String)

	''' <summary>
	''' Returns a list of conversions for a column
	''' </summary>
	''' <param name="SubdocumentID">SubdocumentID of the column</param>
	''' <param name="InternalColumnName">InternalName of the column</param>
	''' <remarks>
	''' Returned list is in the following order:
	'''   FromValue, ToValue
	'''</remarks>
	Function GetConversions(ByVal SubdocumentID As String, ByVal InternalColumnName As String) As Recordset

	''' <summary>
	''' Returns the column mappings in a Recordset.
	''' </summary>
	''' <returns>List of column mappings</returns>
	''' <remarks>
	''' The Recordset contains the following fields: 
	'''    InternalName, InternalColumnName, ColumnDescription, Source, SourceColumn.
	'''</remarks>
	Function GetColumnMappings() As Recordset

	''' <summary>
	''' Adds a column mapping to the mapping template
	''' </summary>
	''' <param name="SubdocumentID">Subdocument ID of the column</param>
	''' <param name="InternalName">Internal name of the column</param>
	''' <param name="Source">Import source for the column</param>
	''' <param name="SourceColumn">Source column for the column</param>
	Sub MapColumn(ByVal SubdocumentID As String, ByVal InternalName As String, ByVal Source As Integer, ByVal SourceColumn As String)

	''' <summary>
	''' Gets the import columns for this template's document type
	''' </summary>
	''' <returns>An IImpExpColumns object for accessing the import columns of the document type</returns>
	Function GetImpExpColumns() As IImpExpColumns

	''' <summary>
	''' Returns a Hashtable that maps the sources and source columns to internal names and internal column names
	''' </summary>
	''' <returns>A Hashtable with the following items: 
	''' <list type="bullet">
	'''		<item>The Key is an import column source and source column (Source1Name)</item>
	'''		<item>The Value is the matching internal name, display name and internal column name.</item>
	'''   </list>
	''' </returns>
	Function GetInverseMappings() As System.Collections.Hashtable

	''' <summary>
	''' Returns a Hashtable that maps the sources and source columns to input display names and internal column names
	''' </summary>
	''' <returns>A Hashtable with the following items: 
	''' <list type="bullet">
	'''		<item>The Key is an import column source and source column (Source1Name)</item>
	'''		<item>The Value is the matching display name and internal column name. </item>
	'''    </list>
	''' </returns>
	Function GetInverseMappedColumnDisplayNames() As System.Collections.Hashtable

	''' <summary>
	''' Gets the import options for this template as an ADO Recordset
	''' </summary>
	''' <returns>A recordset containing the option and its value</returns>
	Function GetOptions() As Recordset

	''' <summary>
	''' Returns a Hashtable containing the supported sources.
	''' </summary>
	''' <remarks>A Hashtable with the following items: 
	''' <list type="bullet">
	''' <item>Source Index</item>
	''' <item>Source Name. </item>
	''' </list>
	''' </remarks>
	Function GetSources() As System.Collections.Hashtable

	''' <summary>
	''' Gets the value for a given import option
	''' </summary>
	''' <param name="OptionGroup">Name of the Option Group</param>
	''' <param name="OptionName">Name of the Option</param>
	''' <returns>Value of the option</returns>
	''' <remarks>If the option doesn't exist, returns an empty string.</remarks>
	Function GetOption(ByVal OptionGroup As String, ByVal OptionName As String) As String

	''' <summary>
	''' Sets the value for the given import option
	''' </summary>
	''' <param name="OptionGroup">Name of the Option Group</param>
	''' <param name="OptionName">Name of the Option</param>
	''' <param name="Value">New Value</param>
	''' <remarks>No errors occur if the import option is not valid.</remarks>
	Sub SetOption(ByVal OptionGroup As String, ByVal OptionName As String, ByVal Value As String)

	''' <summary>
	''' Loads the specified import template
	''' </summary>
	''' <param name="NewTemplateID">TemplateID of the template to load</param>
	Sub LoadMapping(ByVal NewTemplateID As String)

	''' <summary>
	''' Creates a new import mapping
	''' </summary>
	''' <param name="NewDocumentID">The DocumentID to use for the new mapping.</param>
	''' <remarks>
	''' The previous mapping is cleared. The new mapping is not saved to the database 
	''' until SaveMapping is executed.
	''' </remarks>
	Sub NewMapping(ByVal NewDocumentID As String)

	''' <summary>
	''' Saves the mapping to the database
	''' </summary>
	''' <param name="Message">A return string containing the error message</param>
	''' <returns>Status</returns>
	''' <remarks>If the TemplateID already exists, the mapping is overwritten. </remarks>
	Function SaveMapping(ByRef Message As String) As Boolean

	''' <summary>
	''' Determines whether the column is mapped from Custom, Constant or Function 
	''' </summary>
	''' <param name="InternalName">Internal name of the column</param>
	Function ValueSupplied(ByVal InternalName As String, ByVal Row As System.Collections.Hashtable, ByVal Records As IImportRecords) As Boolean

End Interface
