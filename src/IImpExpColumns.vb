Imports Microsoft.VisualBasic
Imports System.Runtime.InteropServices

''' <summary>
''' Represents a collection of IImpExpColumn objects
''' </summary>
<ComVisible(True)> _
<Guid("733D590C-44C3-4e90-B865-E8A9BC7A9392")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
<CLSCompliant(False)> _
Public Interface IImpExpColumns
	''' <summary>
	''' Returns the IImpExpColumn defined in the specified subdocument with the specified internal name.
	''' </summary>
	''' <param name="SubdocumentID">The subdocument.</param>
	''' <param name="InternalName">The internal name of the column.</param>
	''' <returns>The column object. If column object not found, returns Nothing</returns>
	Function GetImpExpColumn(ByVal SubdocumentID As String, ByVal InternalName As String) As IImpExpColumn

	''' <summary>
	''' Returns the index of the specified column in the specified subdocument.
	''' </summary>
	''' <param name="SubdocumentID">The subdocument.</param>
	''' <param name="InternalColumnName">The database internal column name.</param>
	''' <returns>The index, else -1 if the column is not found.</returns>
	Function GetInternalColumnIndex(ByVal SubdocumentID As String, ByVal InternalColumnName As String) As Integer

	''' <summary>
	''' Pair this with GetInternalColumnName to walk the internal column names by position.
	''' GetInternalColumnIndex returns -1 for a missing column, so check for -1 before passing its
	''' result on as an index.
	''' </summary>
	Function GetInternalColumnCount() As Integer

	''' <summary>
	''' Takes only a position with no SubdocumentID, whereas GetInternalColumnIndex needs the
	''' subdocument to find a name.
	''' </summary>
	Function GetInternalColumnName(ByVal Index As Integer) As String

  ''' <summary>
  ''' Checks whether an import column exists.
  ''' </summary>
  ''' <param name="SubdocumentID">The subdocumentID of the column. </param>
  ''' <param name="InternalName">The InternalName </param>
  ''' <returns>True denotes existence of an import column.</returns>
	Function GetImportColumnExists(ByVal SubdocumentID As String, ByVal InternalName As String) As Boolean

  ''' <summary>
  ''' Returns the column at the given index.
  ''' </summary>
  ''' <param name="Index">The column to specify</param>
  ''' <returns>The column object or, should it not exist, return Nothing.</returns>
	Function Items(ByVal Index As Integer) As IImpExpColumn

  ''' <summary>
  '''Specifies a document to import.
  ''' </summary>
  ''' <param name="NewDocumentID">The document to work with.</param>
  ''' <remarks>Sets the active DocumentID and loads import columns for it.</remarks>
  Sub LoadDocumentType(ByVal NewDocumentID As String)
End Interface
