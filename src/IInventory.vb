Imports System.Runtime.InteropServices
Imports ADODB


''' <summary>
''' Interface exposed to interact with the JaltaLor database/object model.
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("95542AD2-10A0-4B23-911F-D48488D93871")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IInventory

    ''' <summary>
    ''' Posts InventoryTransaction to post the just-modified data.  This posts to all open transactions for the inventory session.
    ''' </summary>
    ''' <param name="RegNumber">Register number to post</param>
    ''' <remarks></remarks>
    Sub PostInventoryTransaction(ByVal Session As ISession, ByVal RegNumber As Integer)

    ''' <summary>
    ''' ADD the specified warehouse to the specified product queries
    ''' availability for this product within that warehouse. It will return 
    ''' True if successful
    ''' </summary>
    ''' <param name="Session"></param>
    ''' <param name="GUIDProduct"></param>
    ''' <param name="GUIDWarehouse"></param>
    ''' <param name="ErrorMessage"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function AddProductWarehouse(ByVal Session As ISession, ByVal GUIDProduct As String, ByVal GUIDWarehouse As String, Optional ByRef ErrorMessage As String = "") As Boolean

    ''' <summary>
    ''' Record a cost adjustment
    ''' </summary>
    ''' <param name="Session"></param>
    ''' <param name="RegNumber"></param>
    ''' <param name="TrDate"></param>
    ''' <param name="rsINVTransactionDetail"></param>
    ''' <param name="BalanceAdj"></param>
    ''' <remarks></remarks>
    Sub CostReceipt(ByVal Session As ISession, ByVal RegNumber As Integer, ByRef TrDate As Date, ByVal rsINVTransactionDetail As Recordset, ByVal BalanceAdj As Boolean)

    ''' <summary>
    ''' See CostReceipt. This one adjusts from the COGS account though.
    ''' </summary>
    ''' <param name="Session"></param>
    ''' <param name="RegNumber"></param>
    ''' <param name="TrDate"></param>
    ''' <param name="rsINVTransactionDetail"></param>
    ''' <param name="COGSAmount"></param>
    ''' <param name="IntraWHTransfer"></param>
    ''' <remarks></remarks>
    Sub CostTransaction(ByVal Session As ISession, ByVal RegNumber As Integer, ByVal TrDate As Date, ByVal rsINVTransactionDetail As Recordset, ByRef COGSAmount As Object, Optional ByVal IntraWHTransfer As Boolean = False)

    ''' <summary>
    ''' Can be passed a GUID, this function handles things like stopping when a balance adjustment is encountered.
    ''' </summary>
    ''' <param name="Session"></param>
    ''' <param name="GUIDINVTransactionDetail"></param>
    ''' <param name="StopOnBalanceAdj"></param>
    ''' <param name="ErrMessage"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function UpdateCOGS(ByVal Session As ISession, ByVal GUIDINVTransactionDetail As String, ByVal StopOnBalanceAdj As Boolean, ByRef ErrMessage As String) As Boolean

    ''' <summary>
    ''' Given a GUID, creates a receipt from a PO
    ''' </summary>
    ''' <param name="Session"></param>
    ''' <param name="GUIDPO"></param>
    ''' <param name="RegNum"></param>
    ''' <param name="TransactionNumber"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function CreateReceiptFromPO(ByVal Session As ISession, ByVal GUIDPO As String, Optional ByVal RegNum As Integer = 0, Optional ByVal TransactionNumber As Integer = 1) As Integer

    ''' <summary>
    ''' Used to determine remaining amount to fill. It can function during PO or PR and for customer and VENDOR
    ''' </summary>
    ''' <param name="Session"></param>
    ''' <param name="Data"></param>
    ''' <param name="ExchangeRate"></param>
    ''' <param name="ReturnTaxInAmount"></param>
    ''' <param name="TaxAmount"></param>
    ''' <returns></returns>
    ''' <remarks>TAX is only part of the amount if the tax is taxinclusive</remarks>
    Function AmountOutstandingFromRS(ByVal Session As ISession, ByRef Data As Recordset, ByVal ExchangeRate As Object, ByVal ReturnTaxInAmount As Boolean, Optional ByRef TaxAmount As Object = Nothing) As <MarshalAs(UnmanagedType.Currency)> Decimal

    ''' <summary>
    ''' Marks as in-progress a transaction in order to prevent other users and sessions from editing the transaction. This can also been called to determine if a given User has the transaction "locked"
    ''' </summary>
    ''' <param name="Session"></param>
    ''' <param name="RegNumber"></param>
    ''' <param name="TransNumber"></param>
    ''' <param name="Force">Used to bypass the condition and simple lock it</param>
    ''' <param name="CurInProgressUser"></param>
    ''' <param name="CurInProgressDate"></param>
    ''' <returns></returns>
    ''' <remarks>Will only lock Sales and Purchases. Returns true if the transaction is NOT in progress, false if it is</remarks>
    Function LockTransaction(ByVal Session As ISession, ByVal RegNumber As Integer, ByVal TransNumber As Integer, ByVal Force As Boolean, ByRef CurInProgressUser As String, ByRef CurInProgressDate As Date) As Boolean

    ''' <summary>
    ''' Returns false if the transaction is not in progress. Fails if an in progress date is passed and the transaction is not based on that date and marked as in progress
    ''' </summary>
    ''' <param name="Session"></param>
    ''' <param name="RegNumber"></param>
    ''' <param name="TransNumber"></param>
    ''' <param name="InProgressDate">Date to verify</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function UnlockTransaction(ByVal Session As ISession, ByVal RegNumber As Integer, ByVal TransNumber As Integer, ByVal InProgressDate As Date) As Boolean

    ''' <summary>
    ''' Toggles the voided status of an inventory session.
    ''' </summary>
    ''' <param name="Session"></param>
    ''' <param name="RegNumber"></param>
    ''' <param name="POInvoicesToVoid">Array of strings of GUIDs of invoices to void</param>
    ''' <remarks></remarks>
    Sub VoidInventorySession(ByVal Session As ISession, ByVal RegNumber As Integer, ByRef POInvoicesToVoid() As String)
End Interface
