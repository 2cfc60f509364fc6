Imports System.Runtime.InteropServices

''' <summary>
''' Represents a single document management bar.
''' </summary>
<ComVisible(True)> _
<Guid("E6CF0AF8-BAEA-4411-9001-74EED5F7A1E4")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
<CLSCompliant(False)> _
Public Interface IDocumentManagementBar

	''' <summary>
	''' Creates the buttons on the given button bar.
	''' </summary>
	Sub CreateButtons(ByVal ButtonBar As Object)

	''' <summary>
	''' Has the same name and Columns parameter as IDocumentManagementButton.GetSummaryQuery. This
	''' one is called on the bar, so no particular button is named in the call.
	''' </summary>
	Function GetSummaryQuery(ByVal Columns As String) As String

	''' <summary>
	''' Get the number of buttons in the bar.
	''' </summary>
	ReadOnly Property Count() As Integer

	''' <summary>
	''' Get the button for the given index.
	''' </summary>
	Default ReadOnly Property Buttons(ByVal Index As Integer) As IDocumentManagementButton

	Property Description() As String

	Property GUIDDocumentMgmtBar() As String

	Function FindByGUID(ByVal GUID As String) As IDocumentManagementButton

	Function IndexOf(ByVal Button As IDocumentManagementButton) As Integer

	''' <summary>
	''' Takes the button itself rather than its index. IndexOf reports the position that button
	''' holds before the move.
	''' </summary>
	Sub ButtonSetIndexOf(ByVal Filter As IDocumentManagementButton, ByVal NewIndex As Integer)

	Sub RemoveAt(ByVal Index As Integer)

	Sub Clear()

	Sub Add(ByVal Button As IDocumentManagementButton)

	Function NewButton() As IDocumentManagementButton

	Sub Update()

	''' <summary>
	''' Acts on the bar as a whole, unlike RemoveAt and Clear, which act on its buttons.
	''' </summary>
	Sub MarkAsDeleted()

	Property Session() As ISession

	Property Definition() As String

	Property Custom() As Boolean

	ReadOnly Property Modified() As Boolean

	''' <summary>
	''' Read-only here. IDocumentManagementBars.NewSystemBar is the member documented to create a
	''' system bar.
	''' </summary>
	ReadOnly Property IsSystemBar() As Boolean
End Interface

''' <summary>
''' Represents a button on a document management bar.
''' </summary>
<ComVisible(True)> _
<Guid("BD9F1D63-FDCE-456E-A7DF-1A0DC5287449")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
<CLSCompliant(False)> _
Public Interface IDocumentManagementButton

  ''' <summary>
  ''' Holds or sets the definition of the button.
  ''' </summary>
	Property Definition() As String

  ''' <summary>
  ''' Holds or sets the description of the button.
  ''' </summary>
	Property Description() As String

  ''' <summary>
  ''' Holds or sets the amount.
  ''' </summary>
  Property Amount() As String

  ''' <summary>
  ''' Holds or sets the query number.
  ''' </summary>
	Property Query() As String

  ''' <summary>
  ''' Holds or sets a DataSet.
  ''' </summary>
	Property DataSet() As String

  ''' <summary>
  ''' Holds or sets the current filter.
  ''' </summary>
  Property ActiveFilterString() As String

  ''' <summary>
  ''' Holds or sets the GUID of the button.
  ''' </summary>
	Property [GUID]() As String

  ''' <summary>
  ''' Returns the Document Management bar to which the button belongs.
  ''' </summary>
  ReadOnly Property Parent() As IDocumentManagementBar

  ''' <summary>
  ''' Returns the summary query for the given columns.
  ''' </summary>
  ''' <param name="Columns">The columns to summarize</param>
  Function GetSummaryQuery(ByVal Columns As String) As String
  Property Sort() As String

End Interface
