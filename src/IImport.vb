Imports System.Collections
Imports System.Runtime.InteropServices

''' <summary>
''' Interface to import data.
''' </summary>
<ComVisible(True)> _
<Guid("B304A1B0-62DF-49d7-9151-79D9D111BE61")> _
<InterfaceType(ComInterfaceType.InterfaceIsDual)> _
Public Interface IImport

  ''' <summary>
  ''' Imports a row of data.
  ''' </summary>
  ''' <param name="Errors">ArrayList containing any errors detected during the import process as a series of Hashtables containing each error.</param>
  ''' <param name="OriginalRow">Hashtable that contains the values from the original data source representing a row to be imported.</param>
  ''' <param name="ConvertedRow">Hashtable that contains the values after conversion and value lookups have been made.</param>
  ''' <param name="Row">Hashtable that contains the converted values after any custom processing.</param>
  ''' <remarks>This method calls the ImportXXX methods of custom processors as necessary and performs basic row-based validation as needed by the import processor.</remarks>
  Sub ImportRow(ByRef Errors As ArrayList, ByVal OriginalRow As Hashtable, ByVal ConvertedRow As Hashtable, ByVal Row As Hashtable)

  ''' <summary>
  ''' Imports a series of rows in an ArrayList.
  ''' </summary>
  ''' <param name="Errors">ArrayList containing any errors detected during the import process as a series of Hashtables containing each error.</param>
  ''' <param name="OriginalRows">ArrayList that contains the values from the original data source representing a row to be imported.</param>
  ''' <param name="ConvertedRows">ArrayList that contains the values after conversion and value lookups have been made.</param>
  ''' <param name="Rows">ArrayList that contains the converted values after any custom processing.</param>
  ''' <remarks>This method calls the ImportRow method to perform the actual import for each row.</remarks>
  Sub ImportRows(ByVal Errors As ArrayList, ByVal OriginalRows As ArrayList, ByVal ConvertedRows As ArrayList, ByVal Rows As ArrayList)

  ''' <summary>
  ''' Cancels an ongoing import action.
  ''' </summary>
  ''' <remarks>
  ''' Calls the CancelImport on the main subdocument processor, as well as any custom/special processor.
  ''' </remarks>
  Sub CancelImport()

  ''' <summary>
  ''' Finish importing data.
  ''' </summary>
  ''' <returns>
  ''' Returns a string containing a summary of transactions that have occured. The summary includes information about imported rows, whether rows were skipped, and other information regarding the rows imported.
  ''' </returns>
  Function FinishImport() As String

	''' <summary>
	''' Returns a Hashtable containing a listing of insert statistics (key = subdocumentID, value = number of records inserted).
	''' </summary>
	Function GetInsertStatistics() As Hashtable

	''' <summary>
  ''' Returns a Hashtable containing a listing of update statistics (key = subdocumentID, value = number of records upated).
	''' </summary>
	Function GetUpdateStatistics() As Hashtable
End Interface
