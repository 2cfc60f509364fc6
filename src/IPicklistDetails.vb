Imports System.Runtime.InteropServices
Imports ADODB
''' <summary>
''' Collection of IPicklistDetail records
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("C477D5F6-E106-4A67-85D0-A8C52A0BF07F")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IPicklistDetails
    '''<summary>
    ''' Indexer
    ''' </summary>
    <DispId(0)>
    Default ReadOnly Property Item(ByVal Index As Integer) As IPicklistDetail

    '''<summary>
    ''' Number of items in collection
    ''' </summary>
    ReadOnly Property Count() As Integer


    '''<summary>
    ''' Find detail GUID.  Return Nothing (VB: = Nothing) if the string is not found in the collection
    ''' </summary>
    Function GetByGUIDPicklistDetail(ByVal GUIDPicklistDetail As String) As IPicklistDetail

    '''<summary>
    ''' Gets picklist details associated with a given GUIDOrderDetail.  There may be more than one associated with a given GUIDOrder, if it is lot-controlled or partially picked.
    ''' </summary>
    ''' <returns>An array of picklist detail records.  An empty array is returned if none found</returns>
    Function GetByGUIDOrderDetail(ByVal GUIDOrderDetail As String) As IPicklistDetail()

End Interface
