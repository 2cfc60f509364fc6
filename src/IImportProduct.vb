Imports System.Collections
Imports System.Runtime.InteropServices

''' <summary>
''' Class to import product data.
''' </summary>
<ComVisible(True)> _
<Guid("55B1FE26-9083-4879-91AC-982924A7D4E1")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
<CLSCompliant(False)> _
Public Interface IImportProduct

	''' <summary>
	''' Import product data
	''' </summary>
	''' <param name="Errors">ArrayList containing any errors detected during the import process.</param>
	''' <param name="Mapping">IImportMapping object containing the definition of the template used for import.</param>
	''' <param name="Row">Hashtable containing the values for each mapped column.</param>
	''' <param name="Records">IImportRecords object that opens the tables that will be imported from, as defined by the import definition.</param>
	Sub ImportValues(ByRef Errors As ArrayList, ByVal Mapping As IImportMapping, ByVal Row As Hashtable, ByVal Records As IImportRecords)

End Interface
