Imports System.Runtime.InteropServices
Imports ADODB
''' <summary>
''' Collection of IPickListDetailLot records
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("1E15CC0A-4430-40FF-BA11-33DDA6F82DA7")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IPicklistDetailLots
    '''<summary>
    ''' Indexer
    ''' </summary>
    <DispId(0)>
    Default ReadOnly Property Item(ByVal Index As Integer) As IPicklistDetailLot

    '''<summary>
    ''' Number of items in collection
    ''' </summary>
    ReadOnly Property Count() As Integer

    '''<summary>
    ''' Find lot GUID
    ''' </summary>
    Function GetByGUIDPicklistDetailLot(ByVal GUIDPicklistDetailLot As String) As IPicklistDetailLot

End Interface
