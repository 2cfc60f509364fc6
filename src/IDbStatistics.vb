Imports System.Runtime.InteropServices

''' <summary>
''' A series of statistics about the datasource in use
''' </summary>
<ComVisible(True)> _
<Guid("13EAE81D-C108-4396-A490-BC60F0735070")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
Public Interface IDbStatistics
  ''' <summary>
  ''' Indicates if the database server is Microsoft SQL Server Express
  ''' </summary>
  Readonly Property IsExpress() As Boolean

  ''' <summary>
	''' Version number of SQL Server database
  ''' </summary>
	Readonly Property Version() As String

	''' <summary>
  ''' Returns the number of pages currently used by the database. 
	''' </summary>
	Readonly Property PageCount() As Integer

	''' <summary>
  ''' Returns the maximum number of pages.  
	''' </summary>
	Readonly Property MaxPages() As Integer
End Interface
