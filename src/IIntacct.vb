' Declares a COM-visible contract for syncing and copying customers, invoices, vendors, bills,
' payments, employees and journals. Most members return a Boolean, and failure detail is exposed
' through the read-only Exception and ErrorMessage properties.
Imports System.Runtime.InteropServices

<ComVisible(True)>
<Guid("1C387C1F-8FF3-491F-866E-8B16FEFB7C47")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IIntacct
    Function DoSync() As Boolean
    Function DoCopy() As Boolean
    Function SyncCustomers_Full() As Boolean
    ''' <summary>
    ''' The three single-entry methods share one signature of an operation, a key on each side and a
    ''' FromACCT direction flag. Only this customer variant returns a String.
    ''' </summary>
    Function SyncOneCustomerEntry(ByVal Operation As String, ByVal ACCTKey As String, ByVal IntacctKey As String, ByVal FromACCT As Boolean) As String
    Sub SyncOneInvoiceEntry(ByVal Operation As String, ByVal ACCTKey As String, ByVal IntacctKey As String, ByVal FromACCT As Boolean)
    Function SyncVendors_Full() As Boolean
    Sub SyncOneBillEntry(ByVal Operation As String, ByVal ACCTKey As String, ByVal IntacctKey As String, ByVal FromACCT As Boolean)
    Function SyncVendorTypes_Full() As Boolean
    Function SyncPayments_Full() As Boolean
    Function SyncEmployees() As Boolean
    Function SyncJournals() As Boolean
    Function GetCompanyInfo() As String
    Sub CopyCompanyPrefs()
    ReadOnly Property Exception() As System.Exception
    ReadOnly Property ErrorMessage() As String
End Interface
