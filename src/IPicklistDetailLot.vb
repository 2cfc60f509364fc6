Imports System.Runtime.InteropServices
Imports ADODB
''' <summary>
''' Interface exposed as a sub-record of PicklistDetail, used only for lot-controlled items
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("1312AF58-564B-4658-B859-EAA591442CDC")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IPicklistDetailLot
    '''<summary>
    ''' Unique key for the Lot record in the database.
    ''' </summary>
    ReadOnly Property GUIDPicklistDetailLot() As String

    '''<summary>
    ''' UniqueKey for the LotSerial record in the database.
    ''' </summary>
    Property GUIDINVLotSerial() As String

    '''<summary>
    ''' The quantity picked for this lot, in Default Unit of Measure for the related line.
    ''' </summary>
    ReadOnly Property QtyPicked() As Object

    '''<summary>
    ''' Sets quantity as the given amount.
    ''' </summary>
    Sub SetQtyPicked(ByVal Value As Object)

    '''<summary>
    ''' The weight picked for this lot, in Default Unit of Measure for the related line.
    ''' </summary>
    ReadOnly Property WeightPicked() As Object

    '''<summary>
    ''' Set the weight as the given amount.
    ''' </summary>
    Sub SetWeightPicked(ByVal Value As Object)

    '''<summary>
    ''' The length picked for this lot, in Default Unit of Measure for the related line.
    ''' </summary>
    ReadOnly Property LengthPicked() As Object

    '''<summary>
    ''' Set the length as the given amount.
    ''' </summary>
    Sub SetLengthPicked(ByVal Value As Object)

    '''<summary>
    ''' Linked lot number
    ''' </summary>
    Property LotNumber() As String

    '''<summary>
    ''' Linked expiration date 
    ''' </summary>
    ReadOnly Property ExpirationDate() As Object

    '''<summary>
    ''' Links to LotSerial records associated with Expiration Date
    ''' </summary>
    Sub SetExpirationDate(ByVal Value As Object)

    '''<summary>
    ''' Linked reference
    ''' </summary>
    Property Reference() As String

    '''<summary>
    ''' Linked specification
    ''' </summary>
    Property Specification() As String

End Interface
