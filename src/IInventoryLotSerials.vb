Imports System.Runtime.InteropServices

''' <summary>
''' Methods exposed by Inventory Lot/Serial list object. These are LOT/SERIAL records stored in the database for lot-controlled items
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("98697377-63F2-4B4E-AB28-56FE221973B8")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IInventoryLotSerials

    ''' <summary>
    ''' Locate an INVENTORY Number in the lot/serial collection.
    ''' </summary>
    ''' <param name="SearchDatabase">Indicates whether to search the database, if the number is not already in the collection.</param>
    ''' <param name="CreateIfNotFound">Indicates if the INVENTORY Number should be created if it is not found.</param>
    Function FindByNumber(ByVal GUIDProduct As String, ByVal Number As String, _
                          ByVal SearchDatabase As Boolean, ByVal CreateIfNotFound As Boolean) As IInventoryLotSerial


    ''' <summary>
    ''' Unlike FindByNumber, this takes no flags to search the database or create a record. For
    ''' split transactions, GUIDs are assigned by RefreshGUIDs, so a lookup by GUID before that call
    ''' may not match.
    ''' </summary>
    Function FindByGUIDINVLotSerial(ByVal GUIDINVLotSerial As String) As IInventoryLotSerial


    ''' <summary>
    ''' For split transactions only.  This sets the lot/serial GUIDs as the split transaction matures, since the new GUID is not known at record time.
    ''' </summary>
    ''' <remarks></remarks>
    Sub RefreshGUIDs()

    ''' <summary>
    ''' Posts this LotSerial collection to the database. This also recalcs the tallies.
    ''' </summary>
    ''' <remarks></remarks>
    Sub Update()

    ''' <summary>
    ''' Session context
    ''' </summary>
    ''' <value>Database connection session</value>
    ''' <returns></returns>
    ''' <remarks>Workspace, database and user info</remarks>
    Property Session() As ISession
End Interface
