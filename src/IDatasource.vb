Imports System.Runtime.InteropServices

''' <summary>
''' Interface for the Datasource object.
''' </summary>
<ComVisible(True)> _
<Guid("A74943FB-63AC-484E-870B-154CD08504B2")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
Public Interface IDatasource

	''' <summary>
	''' Name of the datasource.
	''' </summary>
	ReadOnly Property DatasourceName() As String

	''' <summary>
	''' Text for the installed database product on the active company.
	''' </summary>
	ReadOnly Property DatabaseProduct() As String

	''' <summary>
	''' Server for the active company.
	''' </summary>
	ReadOnly Property DatabaseServer() As String

	''' <summary>
	''' UserID for the active company.
	''' </summary>
	ReadOnly Property DatabaseUserID() As String

	''' <summary>
	''' Password for the active company.
	''' </summary>
	ReadOnly Property DatabasePassword() As String

	''' <summary>
	''' File path for the database (Microsoft Access Database).
	''' </summary>
	ReadOnly Property DatabasePath() As String

	''' <summary>
	''' Table prefix for most tables in this company.  
	''' </summary>
	ReadOnly Property DatabasePrefix() As String

End Interface
