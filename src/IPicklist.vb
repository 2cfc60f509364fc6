Imports System.Runtime.InteropServices
Imports ADODB
Imports System.ComponentModel
''' <summary>
''' Interface exposed for working with the Picklist object.
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("19A641DB-C7A4-4F7A-B23C-B9E7C13C60A2")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IPicklist

    ''' <summary>
    ''' Updates Picklist and detail records.
    ''' </summary>
    Sub Update()

    ''' <summary>
    ''' Accepts changes to the picklist and creates a new inventory transaction (shipment) for the related Invoice.  If validation fails, an error is generated.
    ''' </summary>
    ''' <remarks></remarks>
    Sub AcceptChanges()

    ''' <summary>
    ''' Collection of OrderIDs associated with this picklist, which can be used to sort a picklist before updating the order ID values 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property Orders() As IPicklistOrders

    '''<summary>
    ''' Collection of picklist detail lines on the picklist.
    ''' Existing detail lines can be deleted by calling the Delete method on the IPicklistDetail object
    ''' </summary>
    ReadOnly Property Details() As IPicklistDetails

    '''<summary>
    ''' String key unique to this picklist used for identification as the primary index
    ''' </summary>
    Property PicklistID() As String

    ''' <summary>
    ''' newly created picklist: GUIDPicklist = ""
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>Standard primary index.</remarks>
    ReadOnly Property GUIDPicklist() As String
    ''' <summary>
    ''' Read-only here. WarehouseID is the readable identifier of the same warehouse the picklist
    ''' takes from.
    ''' </summary>
    ReadOnly Property GUIDWarehouse() As String

    ''' <summary>Open/Pending/Completed - PICKLISTSTATUS</summary>
    Property PicklistStatus() As String
    ''' <summary>
    ''' Object rather than Date, so a value that is not set can be represented. Test for Nothing or
    ''' DBNull before converting.
    ''' </summary>
    ReadOnly Property CreatedDate() As Object

    ''' <summary>
    ''' What warehouse the picklist is taking from
    ''' </summary>
    ReadOnly Property WarehouseID() As String
    ''' <summary>
    ''' Free-text description. Unlike PicklistID, it is not documented as unique.
    ''' </summary>
    Property Description() As String

    ''' <summary>
    ''' Open/Pending/Completed translated based on app's standard language. Same values as PicklistStatus if app is in english to start with
    ''' </summary>
    ReadOnly Property StatusDescription() As String

    ''' <summary>
    ''' Object, so it may hold no value. A number only has meaning together with LengthUnit.
    ''' </summary>
    ReadOnly Property Length() As Object

    ''' <summary>
    ''' Unit for Length. Convert before comparing against lengths expressed in other units.
    ''' </summary>
    ReadOnly Property LengthUnit() As String

    ''' <summary>
    ''' Printed Yes/No
    ''' </summary>
    Property Printed() As Boolean

    ''' <summary>
    ''' Deletes this order corresponding to a given GUIDOrder.
    ''' </summary>
    ''' <param name="GUIDOrder"></param>
    ''' <remarks></remarks>
    Sub DeleteOrder(ByVal GUIDOrder As String)

    ''' <summary>
    ''' Takes an array of GUIDORder values, and deletes those orders from the picklist
    ''' </summary>
    ''' <param name="GUIDOrders"></param>
    ''' <remarks></remarks>
    Sub DeleteOrders(ByRef GUIDOrders As String())

    ''' <summary>
    ''' For OrderBased Picklists, if the sum of details is less than the sum of open orders, return error. For Shipped Invoice the sum of details must be equal to open orders 
    ''' </summary>
    ''' <returns>If OK, an empty string is returned.  If not, an error message is returned</returns>
    ''' <remarks></remarks>
    Function Validate() As String

    ''' <summary>
    ''' Returns true if the picklist is in a processing state, otherwise, false
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property IsPicked() As Boolean

End Interface
