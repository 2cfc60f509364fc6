' Declares, under COMInteropClasses, the card data and the result records for four card
' operations: authorize, capture, charge and void. Every member is a read-write property, so
' either side of COM can fill them. All four responses begin with Success, StatusCode,
' StatusSeverity and StatusMessage in that order, then add their own transaction ID and details.
#If COMInteropClasses
Imports System.Runtime.InteropServices
<Guid("A15596A5-F7B3-490A-9285-579159BA15EC")>
<ComVisible(True)>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface ICreditCard
    ''' <summary>
    ''' Number and CVV are Strings, so leading zeros survive, while ExpirationMonth and
    ''' ExpirationYear are Integers.
    ''' </summary>
    Property Number As String
    Property ExpirationMonth As Integer
    Property ExpirationYear As Integer
    Property CVV As String
    Property NameOnCard As String
    Property Address As String
    Property PostalCode As String

End Interface

<Guid("C2B5E501-E645-4A1C-A7E8-4F4980196D9F")>
<ComVisible(True)>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface ICreditCardAuthorizeResponse
    Property Success As Boolean
    Property StatusCode As String
    Property StatusSeverity As String
    Property StatusMessage As String
    Property CCTransID As String
    Property AuthCode As String
    ''' <summary>
    ''' The street, postal code and CVV checks each report an ENVerificationMatch value rather than
    ''' a Boolean.
    ''' </summary>
    Property AVSStreet As ENVerificationMatch
    Property AVSZip As ENVerificationMatch
    Property CVVMatch As ENVerificationMatch


End Interface

<Guid("EF29FE80-5433-4DD2-95E3-DA3D47347F02")>
<ComVisible(True)>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface ICreditCardCaptureResponse
    Property Success As Boolean
    Property StatusCode As String
    Property StatusSeverity As String
    Property StatusMessage As String
    Property CCTransID As String
    Property AuthCode As String
    Property MerchAcctNum As String
    Property ReconBatchID As String
    Property PaymentGroupingCode As String
    ''' <summary>
    ''' TxnAuthTime is a DateTime, carried across COM as an OLE DATE, beside the Integer
    ''' TxnAuthStamp.
    ''' </summary>
    Property TxnAuthTime As DateTime
    Property TxnAuthStamp As Integer

End Interface

<Guid("5C163082-E583-465E-8125-B9E4C3BCB4F3")>
<ComVisible(True)>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface ICreditCardChargeResponse
    Property Success As Boolean
    Property StatusCode As String
    Property StatusSeverity As String
    Property StatusMessage As String
    Property ChargeTransID As String
    Property AuthCode As String
    Property AVSStreet As ENVerificationMatch
    Property AVSZip As ENVerificationMatch
    Property CVVMatch As ENVerificationMatch
    Property MerchAcctNum As String
    Property ReconBatchID As String
    Property ClientTransID As String
    Property PaymentGroupingCode As String
    Property TxnAuthTime As DateTime
    Property TxnAuthStamp As Integer

End Interface

<Guid("7313DF54-DA09-49D3-8D23-0D657C22A444")>
<ComVisible(True)>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface ICreditCardVoidResponse
  ''' <summary>
  ''' The void response carries only the shared status fields plus VoidTransID.
  ''' </summary>
  Property Success As Boolean
  Property StatusCode As String
  Property StatusSeverity As String
  Property StatusMessage As String
  Property VoidTransID As String


End Interface
#End If
