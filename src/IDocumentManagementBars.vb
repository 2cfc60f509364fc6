Imports System.Runtime.InteropServices

''' <summary>
''' <p>Represents a collection of related document management bars. Serves as the interface to document management bars.</p>
''' <p>Use this interface to create, edit and use documentation management bars. Use IDocumentManagementButton to create,
'''     view and edit buttons, and use IDocumentManagementBar to update, delete and manage properties of 
''' a single document management bar.</p>
''' </summary>
<ComVisible(True)> _
<Guid("F0FF081B-2D81-4CD3-A122-12D82F0C5884")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
<CLSCompliant(False)> _
Public Interface IDocumentManagementBars
	''' <summary>
	''' Session is settable here and on each IDocumentManagementBar, and nothing in these signatures
	''' passes one value to the other.
	''' </summary>
	Property Session() As ISession

	''' <summary>
	''' Prepare and return a new IDocumentManagementBar instance.
	''' </summary>
	Function NewBar() As IDocumentManagementBar

	''' <summary>
	''' Load an existing bar from database using a GUID as a key.
	''' </summary>
	''' <param name="GUID">Key indentifying the bar to load.</param>
	Function LoadBar(ByVal GUID As String) As IDocumentManagementBar

	''' <summary>
	''' Create a new system bar (for internal use only).
	''' </summary>
	Function NewSystemBar(ByVal GUID As String) As IDocumentManagementBar

	''' <summary>
	''' Get the DocType of the current buttonbar.
	''' </summary>
	''' <returns>String representing the DocType</returns>
  ReadOnly Property DocType() As String

	''' <summary>
	''' Clear the bars.
	''' </summary>
	Sub Clear()

	''' <summary>
	''' Get the number of bars.
	''' </summary>
	ReadOnly Property Count() As Integer

	''' <summary>
	''' Get the bar for the given index.
	''' </summary>
	''' <param name="Index">The current bar.</param>
  ReadOnly Default Property Bar(ByVal Index As Integer) As IDocumentManagementBar

	''' <summary>
	''' Clone the bars.
	''' </summary>
	''' <remarks>Returns a fully cloned DocumentManagementBars object.</remarks>
  Function Clone() As IDocumentManagementBars

	''' <summary>
	''' Find the given bar by GUID
	''' </summary>
	''' <param name="GUID">GUID represnting the bar.</param>
	''' <returns>Returns a DocumentManagementBar object.</returns>
	Function FindByGUID(ByVal GUID As String) As IDocumentManagementBar

	''' <summary>
	''' Updates the bars collection.
	''' </summary>
	Sub Update()

	''' <summary>
	''' Copy a given Doc Mgmt Bar
	''' </summary>
	''' <param name="Bar">A Doc Mgmt Bar to copy to the current bar.</param>
	''' <returns>Returns a DocumentManagementBar object.</returns>
	Function CopyBar(ByVal Bar As IDocumentManagementBar) As IDocumentManagementBar

	''' <summary>
	''' Remove a specific bar form the collection.
	''' </summary>
	''' <param name="Bar">A IDocumentManagementBar to be removed from the collection.</param>
	Sub Remove(ByVal Bar As IDocumentManagementBar)

  ''' <summary>
  ''' The members from here to the end occupy the slots after Remove in this IUnknown-only
  ''' interface. Add new members after ExcludeColumns so the earlier slots stay fixed.
  ''' </summary>
  ReadOnly Property FieldValueList() As IFieldValueList
  ReadOnly Property SummaryColumnExpressions() As String
  ReadOnly Property SummaryColumnList() As String()

  ''' <summary>
  ''' These are read-only String() arrays. IDetailGrid has _Set, _Add and _Remove members for its
  ''' include and exclude lists, while this interface exposes no setter for them.
  ''' </summary>
  ReadOnly Property IncludeColumns() As String()
  ReadOnly Property QuickFilters() As IAdhocFilters
  ReadOnly Property ExcludeColumns() As String()
End Interface
