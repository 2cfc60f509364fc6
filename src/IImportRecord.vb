Imports Adodb
Imports System.Runtime.InteropServices

''' <summary>
''' Represents an ADODB.Recordset and an ADODB.Command
''' </summary>
<ComVisible(True)> _
<Guid("43107385-C5E9-4DBD-96D3-2D4DF22CC78C")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
<CLSCompliant(False)> _
Partial Public Interface IImportRecord

  ''' <summary>
  ''' Opens the table represented by this object
  ''' </summary>
  ''' <param name="Application">Application object</param>
  ''' <param name="Cn">Connection object</param>
  ''' <param name="Cmd">Command object</param>
  ''' <param name="AllowInsert">Indicates if the table should be opened for INSERTs</param>
  ''' <param name="AllowUpdate">Indicates if the table should be opened for UPDATEs</param>
  ''' <param name="BatchMode">Indicates if the table should be opened using BATCH mode</param>
  ''' <remarks>
  '''   If the table does not exists, the rs and cmd properties will be returned as Nothing.
  ''' </remarks>
  Sub OpenRecord(ByVal Application As IApplication, ByVal Cn As Connection, ByVal Cmd As Command, ByVal AllowInsert As Boolean, ByVal AllowUpdate As Boolean, Optional ByVal BatchMode As Boolean = False)

	''' <summary>
	''' Recordset for the table
	''' </summary>
  Property rs As Recordset

	''' <summary>
	''' Indicates if the table was opened for Insert
	''' </summary>
	Readonly Property Insert As Boolean

  ''' <summary>
  ''' Indicates if the table was opened for Update
  ''' </summary>
  Readonly Property Update As Boolean

End Interface
