' Numbers the licensable features for COM callers. Every member has an explicit value, so the
' numbers stay fixed for code that stores or passes them.
Imports System.Runtime.InteropServices

<ComVisible(True), _
Guid("8C439B26-6442-4D18-8D6F-D6AF4BDA7324")> _
Public Enum LicenseOption
    LicAddCo = 1
    LicCustomer = 2
    LicInventory = 3
    LicPurchasing = 4
    LicSalesOrder = 5
    LicMultiBinLoc = 6
    LicProcMfg = 7
    LicCustomKitting = 8
    LicShippingWorkstation = 9
    LicLotSerial = 10
    LicCustomerSelfService = 11
    LicShoppingCart = 12
    LicJobManagement = 13
    LicBusinessActivity = 14
    LicPurchasingWizard = 15
    ''' <summary>
    ''' The values have gaps. 16, 28 to 30, 35 and 36 have no member, so not every number in range
    ''' maps to an option.
    ''' </summary>
    LicKitting = 17
    LicTimeclock = 18
    LicServiceScheduling = 19
    LicHandheldReceipts = 20
    LicHandheldOrderPicking = 21
    LicHandheldInventoryManagement = 22
    LicHandheldOrder = 23
    LicServiceBilling = 24
    LicEDISales = 25
    LicPackagingMgr = 26
    LicHandheldOrderRoute = 27
    LicLandedCost = 31
    LicTemporary = 32
    LicEDIWarehouse = 33
    LicAssortments = 34
    LicSmartVault = 37
    LicAvaTax = 38
    LicTrackTrace = 39
End Enum
