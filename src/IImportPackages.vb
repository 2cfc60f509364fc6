Imports System.Runtime.InteropServices

''' <summary>
''' Imports install package files
''' </summary>
<ComVisible(True)> _
<Guid("5338ABB3-7F6A-47E2-855C-291ACCAD723E")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
<CLSCompliant(False)> _
Public Interface IImportPackages
	''' <summary>
	''' Imports available install packages
	''' </summary>
	''' <param name="JaltaLorUser">IUser object</param>
	''' <param name="OrderPK">Only loads packages with this order</param>
	''' <param name="ByGUID">Indicates if OrderPK is the GUID of the order</param>
	''' <returns>false if no install packages were available, true if at least one package was imported</returns>
	Function ImportPackages(ByVal JaltaLorUser As IUser, Optional ByVal OrderPK As String = "", Optional ByVal ByGUID As Boolean = False) As Boolean
End Interface
