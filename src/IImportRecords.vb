Imports System.Runtime.InteropServices

''' <summary>
''' A collection of records in an import process
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("FCC0E675-D166-4665-9305-DF48C4E5F86A")>
<InterfaceType(ComInterfaceType.InterfaceIsDual)>
<System.CLSCompliant(False)>
Public Interface IImportRecords
    ''' <summary>
    ''' Gets or sets a record.  To set a record, you must construct it (pass as index a new string)
    ''' </summary>
    ''' <param name="Index"></param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>If setting a record, the passed index must not exist.</remarks>
    <DispId(0)>
    Default Property Item(ByVal Index As String) As IImportRecord

    ''' <summary>
    ''' Tests the existence of a record key.  If the record was added to the collection while constructing the record, it returns True, otherwise False
    ''' </summary>
    ''' <param name="Index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function Contains(ByVal Index As String) As Boolean

    ''' <summary>
    ''' Returns a list of keys
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function GetKeys() As ArrayList
End Interface
