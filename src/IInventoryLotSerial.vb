Imports System.Runtime.InteropServices

''' <summary>
''' Single lot/serial in collection InventoryLotSerials.
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("BF500A74-AB52-4792-BC3E-5B4655FA54E1")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IInventoryLotSerial
    ''' <summary>
    ''' Unique key for this lot/serial rec.
    ''' </summary>
    ReadOnly Property GUIDINVLotSerial() As String
    ''' <summary>
    ''' Product this lot/serial record refers to.
    ''' </summary>
    ReadOnly Property GUIDProduct() As String

    ''' <summary>
    ''' The lot/serial
    ''' </summary>
    Property Number() As String

    '''<summary>
    ''' In SEARCH MODE, if this is not to filter by expiration date, set the value to Nothing.
    ''' </summary>
    ReadOnly Property ExpirationDate() As Object

    '''<summary>
    ''' In SEARCH MODE, if this is not to filter by expiration date, set the value to Nothing.
    ''' </summary>
    Sub SetExpirationDate(ByVal Value As Object)

    ''' <summary>
    ''' Value for lot/serial tracking field
    ''' </summary>
    Property Reference() As String
    ''' <summary>
    ''' Value for lot/serial tracking field
    ''' </summary>
    Property Specification() As String
    ''' <summary>
    ''' Value for lot/serial tracking field
    ''' </summary>
    Property Location() As String

End Interface
