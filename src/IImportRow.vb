Imports System.Collections

''' <summary>
''' Class to import a row of data, and that is designed to support efficient processing and importing of large data files. 
''' Each of the records and SQL statements are initialized only once and a prepared statement is used for the inserts.
''' </summary>
Public Interface IImportRow
  ''' <summary>
  ''' Selects and Imports a Row of Data.
  ''' </summary>
  ''' <param name="Errors">ArrayList containing any errors detected during the import process as a series of Hashtables containing each error.</param>
  ''' <param name="Row">Hashtable that contains the converted values after any custom processing.</param>
  <CLSCompliant(False)> _
  Sub ImportRow(ByRef Errors As ArrayList, ByVal Row As Hashtable)
End interface
