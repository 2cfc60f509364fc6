Imports System.Runtime.InteropServices
''' <summary>
''' A group of orders selected for a specific picklist. These orders are the OrderID values that can be sorted on when selecting orders to be added to a picklist record.
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("29D25919-FB4B-41AA-88AE-2EF6E6AB61E4")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IPicklistOrders
    ''' <summary>
    ''' Default item property. This returns the picklist order associated with the index passed
    ''' </summary>
    ''' <value>Picklist order for this index/sequence number sent</value>
    ''' <returns>The picklist order, whose OrderID property holds the OrderID</returns>
    ''' <remarks></remarks>
    <DispId(0)>
    Default ReadOnly Property Item(ByVal Index As Integer) As IPicklistOrder

    ''' <summary>
    ''' returns the number of orders associated with the given picklist
    ''' </summary>
    ReadOnly Property Count() As Integer
End Interface
