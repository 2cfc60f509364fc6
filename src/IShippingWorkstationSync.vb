' Declares the COM contract for syncing orders and packages with a shipping workstation. Each
' import or export is available both as a direct call and as a Queue variant that returns an
' IBackgroundTask. Optional flags choose whether order keys are GUIDs and whether queued work is
' expedited. RequestStop, StopRequested, Busy and Count expose control and state.
Imports System.Runtime.InteropServices

<ComVisible(True)>
<Guid("E1C88BD6-6407-40C1-A331-2C7BC0B95D89")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<CLSCompliant(False)>
Public Interface IShippingWorkstationSync
    ''' <summary>
    ''' An empty OrderPK is the default, and ByGUID defaults to False, whereas the export methods
    ''' default IsGUID to True.
    ''' </summary>
    Sub ImportPackages(Optional OrderPK As String = "", Optional ByGUID As Boolean = False)
    Sub ExportOrdersToShip(ByRef OrderPKs As String(), Optional IsGUID As Boolean = True)
    Sub ExportOrderToShip(OrderPK As String, Optional IsGUID As Boolean = True)
    Function QueueImportPackages(Optional OrderPK As String = "", Optional ByGUID As Boolean = False, Optional Expedite As Boolean = False) As IBackgroundTask
    Function QueueExportOrderToShip(OrderPK As String, Optional IsGUID As Boolean = True, Optional Expedite As Boolean = False) As IBackgroundTask
    Function QueueExportOrdersToShip(ByRef OrderPKs As String(), Optional IsGUID As Boolean = True, Optional Expedite As Boolean = False) As IBackgroundTask
    ReadOnly Property IsShipStationEnabled As Boolean
    Sub RequestStop()
    ReadOnly Property StopRequested As Boolean
    ReadOnly Property Count As Integer
    ReadOnly Property Busy As Boolean
    Sub StartAutomaticSync()
    Sub StopAutomaticSync()
    Sub SyncAndImportPackages()
    Function QueueSyncAndImportPackages(Optional Expedite As Boolean = False) As IBackgroundTask
End Interface
