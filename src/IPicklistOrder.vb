Imports System.Runtime.InteropServices
Imports System.ComponentModel

''' <summary>
''' Accessors exposed for the object PicklistOrder. This is a byproduct of the functions that allow orders to be added to a picklist. You can sort and have the sort preserved if it is based on OrderNumber.
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("8A5F4F6D-141E-44E4-A39E-E563AAA0D818")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IPicklistOrder
    ''' <summary>
    ''' Unique key for this row in the database.  Standard field used internally.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    ReadOnly Property GUIDPicklistOrder() As String

    ''' <summary>
    ''' Unique key for the Order row selected
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    ReadOnly Property GUIDOrder() As String

    ''' <summary>
    ''' Unique key for the linked picklist
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    ReadOnly Property GUIDPicklist() As String

    ''' <summary>
    ''' The unique ID of the Shipped Invoice the Order has created if this is a Ship type Picklist
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    ReadOnly Property GUIDInvoice() As String

    ''' <summary>
    ''' The order number we are picking for
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    ReadOnly Property OrderNumber() As String

    ''' <summary>
    ''' The Reference ID we picked for
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    ReadOnly Property OrderID() As String

    ''' <summary>
    ''' The sequence number we set in the ORDER by clause when delivering the picking suggestions
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    ReadOnly Property Sequence() As Integer
End Interface
