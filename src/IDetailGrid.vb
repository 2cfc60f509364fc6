' Declares a COM-visible grid contract whose members handle two row states, selection and check
' marks, and report checked rows through the values of the PrimaryKey column. As an
' InterfaceIsIUnknown interface, its member order fixes the vtable slots that COM clients use.
Imports System.Runtime.InteropServices

''' <summary>
''' Represents a detail grid with checkable rows.
''' </summary>
<ComVisible(True)> _
<Guid("5CAEA12A-C579-41E9-8B0C-D541E14BF7E7")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
Public Interface IDetailGrid

	''' <summary>
	''' Holds or sets the primary key column of the grid.
	''' </summary>
	Property PrimaryKey() As String

	Sub OrderMgmt_SortOrderByOrderNumberSort()

	Sub SelectAll()

	Sub CheckSelected()

	Sub UncheckSelected()

	Sub CheckAll()

	Sub UncheckAll()

	Sub ClearAllSelections()

	Function GetCheckedPrimaryKeyValues() As Object()

	Function GetCheckedPrimaryKeyStringValues() As String()

	Function GetCheckedCount() As Integer

	Function GetCheckedSqlValueList() As String

	Function GetTotalCheckedCount() As Integer

	''' <summary>
	''' The column list, FROM clause and criteria arrive as separate strings, and the result is SQL
	''' text.
	''' </summary>
	Function GetSummarySql(ByVal Columns As String, ByVal FromClause As String, ByVal CriteriaString As String) As String

	Function OrderMgmt_CheckedTypes() As String

	Function OrderMgmt_CheckedOrderStatuses() As String

	Function OrderMgmt_CheckedOrderNumbers() As String

	Function GetFocusedDataRowValue(ByVal FieldName As String) As String

	ReadOnly Property SelectAllColumns() As Boolean

	ReadOnly Property FilterExpression() As Object

	Function IsAnyChecked() As Boolean

	''' <summary>
	''' The exclude and include lists each offer Add, Remove, Clear, Set and Contains, keyed by
	''' field name.
	''' </summary>
	Sub ExcludeColumns_Add(ByVal FieldName As String)

	Sub ExcludeColumns_Remove(ByVal FieldName As String)

	Sub ExcludeColumns_Clear()

	''' <summary>
	''' The array is passed ByRef, so an implementation may replace the caller's array variable.
	''' </summary>
	Sub ExcludeColumns_Set(ByRef Fieldnames() As String)

	Function ExcludeColumns_Contains(ByVal FieldName As String) As Boolean

	Sub IncludeColumns_Add(ByVal FieldName As String)

	Sub IncludeColumns_Remove(ByVal FieldName As String)

	Sub IncludeColumns_Clear()

	Sub IncludeColumns_Set(ByRef Fieldnames() As String)

	Function IncludeColumns_Contains(ByVal FieldName As String) As Boolean

	ReadOnly Property QuickFilters() As IAdhocFilters

	Property ColumnChooserVisible() As Boolean

	Property ColumnAndSortOrder() As String

End Interface
