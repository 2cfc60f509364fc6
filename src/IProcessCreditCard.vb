Imports System.Runtime.InteropServices
Imports System.ComponentModel


''' <summary>
''' An IUnknown interface is bound by vtable slot order, so members must not be reordered or
''' inserted; new members belong at the end. TransactionReqID is a string but must still increase
''' per call on one transaction, e.g. Authorize "1", Capture "2", Void "3".
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("E4487188-4C76-4A72-A9C8-94A75AFCBA82")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IProcessCreditCard

    ReadOnly Property Processor() As ENCCProcessor


    ''' <summary>
    ''' Object so any Variant can pass across COM.
    ''' </summary>
    Property State() As Object


    ReadOnly Property ManualTicketURL() As String


    ''' <summary>
    ''' Returns a fresh ICreditCard to fill in before passing it to Charge or Authorize.
    ''' </summary>
    Function NewCCInfo() As ICreditCard

    ''' <summary>
    ''' Charge a credit card
    ''' </summary>
    ''' <param name="CreditCard">Credit card information.</param>
    ''' <param name="GUIDInvoice">Receivable invoice.</param>
    ''' <param name="TransactionReqID">Must be incremented each call to Charge, Authorize, Capture, or Void for a given transaction. </param>
    ''' <param name="Amount">Amount to charge.</param>
    ''' <param name="TaxAmount">Taxable portion of amount.</param>
    ''' <returns></returns>
    Function Charge(ByVal CreditCard As ICreditCard, _
        ByVal GUIDInvoice As String, _
        ByVal TransactionReqID As String, _
        <System.Runtime.InteropServices.MarshalAs(UnmanagedType.Currency)> ByVal Amount As Decimal, _
        <System.Runtime.InteropServices.MarshalAs(UnmanagedType.Currency)> ByVal TaxAmount As Decimal) As Boolean


    ''' <summary>
    ''' Charge itself returns only a Boolean, so any further detail of the call has to be read
    ''' through this getter.
    ''' </summary>
    Function GetChargeResponse() As ICreditCardChargeResponse


    ''' <summary>
    ''' Amounts marshal as COM Currency, a 64-bit integer scaled by 10,000, so values keep at most
    ''' four decimal places.
    ''' </summary>
    Function Authorize(ByVal CreditCard As ICreditCard, _
        ByVal GUIDOrder As String, _
        ByVal TransactionReqID As String, _
        <System.Runtime.InteropServices.MarshalAs(UnmanagedType.Currency)> ByVal Amount As Decimal, _
        <System.Runtime.InteropServices.MarshalAs(UnmanagedType.Currency)> ByVal TaxAmount As Decimal) _
        As Boolean


    Function GetAuthorizeResponse() As ICreditCardAuthorizeResponse


    ''' <summary>
    ''' Capture an Authorize transaction
    ''' </summary>
    ''' <param name="TransactionReqID">Must be incremented each call to Charge, Authorize, Capture, or Void for a given transaction. </param>
    ''' <param name="InvoiceNumber">The value of the InvoiceNumber passed on the original Authorize call.</param>
    ''' <param name="CCTransID">The value of the CCTransID returned on the original Authorize call.</param>
    ''' <param name="Amount">Amount to capture.</param>
    ''' <returns>True if the capture is successful.</returns>
    Function Capture(ByVal TransactionReqID As String, _
        ByVal InvoiceNumber As String, _
        ByVal CCTransID As String, _
        <System.Runtime.InteropServices.MarshalAs(UnmanagedType.Currency)> ByVal Amount As Decimal) _
    As Boolean


    ''' <summary>
    ''' Capture needs the InvoiceNumber and CCTransID from the original Authorize.
    ''' </summary>
    Function GetCaptureResponse() As ICreditCardCaptureResponse


    ''' <summary>
    ''' Void a transaction
    ''' </summary>
    ''' <param name="ChargeTransID">The value of the ChargeTransID on the original call.</param>
    ''' <param name="TransactionReqID">Must be incremented each call to Charge, Authorize, Capture, or Void for a given transaction.
    ''' </param>
    ''' <returns></returns>
    Function Void(ByVal ChargeTransID As String, _
        ByVal TransactionReqID As String) _
        As Boolean


    ''' <summary>
    ''' Void identifies its target only by ChargeTransID from the original call.
    ''' </summary>
    Function GetVoidResponse() As ICreditCardVoidResponse


    Function GetSessionTicket() As Boolean


    Sub SetManualSessionTicket(ByVal ManualTicket As String)

End Interface
