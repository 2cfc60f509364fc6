' Declares the COM-visible contract for a customer record. Update inserts or changes the current
' record and Delete removes it, while the many properties carry its fields between a COM client
' and the implementing class. Because the interface is InterfaceIsIUnknown, COM clients bind to
' its members by vtable position, so inserting, removing or reordering members shifts every later
' slot for existing clients. Object-typed values are read through a ReadOnly property and written
' only through the matching SetXxx sub, while String and Boolean values use ordinary read-write
' properties.
Imports System
Imports System.Runtime.InteropServices

''' <summary>
''' Represents a customer.
''' </summary>
<ComVisible(True)> _
<Guid("60869B1A-51B7-4290-A199-FF26DD6C4F22")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
Public Interface ICustomer
	''' <summary>
	''' Deletes the current record.
	''' </summary>
	Sub Delete()

	''' <summary>
	''' Updates or inserts the current record.
	''' </summary>
	Sub Update()

  ''' <summary>
  ''' Makes the customer unique
  ''' </summary>
  Function CreateUniqueCustomerID(ByVal CustomerID As String) As String

  ''' <summary>
  ''' Gets the customer's GUID.
  ''' </summary>
  ReadOnly Property GUIDCustomer As String

  ''' <summary>
  ''' Gets or sets the CustId
  ''' </summary>
  Property CustId As String

  ''' <summary>
  ''' The address block is plain strings with four separate address lines, and the interface
  ''' enforces no length, format or required field.
  ''' </summary>
  Property Name As String
  Property CompanyName As String
  Property Address As String
  Property Address2 As String
  Property Address3 As String
  Property Address4 As String
  Property City As String
  Property State As String
  Property Zip As String
  Property Country As String

  ''' <summary>
  ''' Each contact channel pairs a value with a Desc string that labels it, and the two are set
  ''' independently.
  ''' </summary>
  Property Email As String
  Property EmailDesc As String
  Property Fax As String
  Property FaxDesc As String
  Property Mobile As String
  Property MobileDesc As String
  Property Pager As String
  Property PagerDesc As String
  Property AltPhone As String
  Property AltPhoneDesc As String

  ''' <summary>
  ''' EMailAddress is a separate member from Email above, and nothing declared here keeps the two in
  ''' step.
  ''' </summary>
  Property EMailAddress As String

  Property CntySalesTaxId As String
  Property CustPriceCatId As String
  Property FedExciseId As String
  Property FEIN As String

  ''' <summary>
  ''' The getter/setter pairs start here: the property cannot be assigned, so callers write through
  ''' SetFinanceChg, whose Object argument can carry any type, including Nothing.
  ''' </summary>
  ReadOnly Property FinanceChg As Object
  Sub SetFinanceChg(ByVal value As Object)

  ReadOnly Property HighBalance As Object
  Sub SetHighBalance(ByVal value As Object)

  ReadOnly Property HighBalanceDate As Object
  Sub SetHighBalanceDate(ByVal value As Object)

  Property MiscFedTaxId As String
  Property MiscMunTaxId As String
  Property MiscStateTaxId As String
  Property MunSalesTaxId As String

  ReadOnly Property OverdueInvoices As Object
  Sub SetOverdueInvoices(ByVal value As Object)

  ReadOnly Property PartialShip As Object
  Sub SetPartialShip(ByVal value As Object)

  ReadOnly Property PrintStmt As Object
  Sub SetPrintStmt(ByVal value As Object)

  Property SortName As String
  Property StateExciseId As String

  ''' <summary>
  ''' The Tax flags are separate from the tax ID strings above; for example, TaxStSale and
  ''' StateSalesTaxId are distinct members with no link declared between them.
  ''' </summary>
  ReadOnly Property TaxCntySale As Object
  Sub SetTaxCntySale(ByVal value As Object)

  ReadOnly Property TaxFedExc As Object
  Sub SetTaxFedExc(ByVal value As Object)

  ReadOnly Property TaxFedMisc As Object
  Sub SetTaxFedMisc(ByVal value As Object)

  ReadOnly Property TaxMunMisc As Object
  Sub SetTaxMunMisc(ByVal value As Object)

  ReadOnly Property TaxMunSale As Object
  Sub SetTaxMunSale(ByVal value As Object)

  ReadOnly Property TaxStExc As Object
  Sub SetTaxStExc(ByVal value As Object)

  ReadOnly Property TaxStMisc As Object
  Sub SetTaxStMisc(ByVal value As Object)

  ReadOnly Property TaxStSale As Object
  Sub SetTaxStSale(ByVal value As Object)

  Property TransClass1 As String
  Property TransClass2 As String
  Property StateSalesTaxId As String
  ReadOnly Property CreditLimit As Object
  Sub SetCreditLimit(ByVal value As Object)

  ''' <summary>
  ''' Assigning Nothing to a Boolean yields False, so these members cannot hold an unset state the
  ''' way the Object pairs can.
  ''' </summary>
  Property CreditHold As Boolean
  Property Status As Boolean

  Property SyncAsGUIDCustomer As String

  Property SyncAsCustomerID As String

  Property Salutation As String
  Property FirstName As String
  Property MiddleName As String
  Property LastName As String
  Property Suffix As String
  Property Comment As String
  Property PopupNotes As Boolean

  Property CCNumber As String

  ReadOnly Property CCExpMonth As Object
  Sub SetCCExpMonth(ByVal value As Object)
  ReadOnly Property CCExpYear As Object
  Sub SetCCExpYear(ByVal value As Object)
  Property CCName As String
  Property CCAddress As String
  Property CCPostalCode As String

	''' <summary>
	''' Many references come as a GUID string plus a readable ID or name, such as GUIDCurrency with
	''' Currency. Each half is set on its own, so a caller who changes one must decide about the
	''' other.
	''' </summary>
	Property GUIDPaymentMethod As String

	ReadOnly Property PaymentMethod As Object
	Sub SetPaymentMethod(ByVal value As Object)

	Property AccountNumber As String

	Property TaxIncluded As Boolean

	Property Currency As String

	Property GUIDCurrency As String

  ''' <summary>
  ''' Phone and PhoneDesc form the first phone slot; its PhoneType and PhoneTypeDesc are declared
  ''' further down beside Phone2 through Phone4.
  ''' </summary>
  Property Phone As String
  Property PhoneDesc As String

  Property WebAddress As String

  ReadOnly Property DateOpened As Object
  Sub SetDateOpened(ByVal value As Object)

  ReadOnly Property LastCreditReview As Object
  Sub SetLastCreditReview(ByVal value As Object)

  Property OwnershipStyle As String

  ReadOnly Property AnnualSales As Object
  Sub SetAnnualSales(ByVal value As Object)

	Property CreditRating As String
	Property CreditRatingSource As String
  Property ClosingAgeHistory As String

  Property PriceCode As String

  ReadOnly Property TradeDiscountPct As Object
  Sub SetTradeDiscountPct(ByVal value As Object)

  Property InvoiceText As String
  Property Login As String
  Property Password As String

  Property DefaultReference As String
  Property DefaultReference2 As String

  Property AlternateCustomerID As String
  Property MarketingCode As String

  Property GUIDPartner As String
  Property TradingPartner As String

  Property GUIDBranch As String
  Property BranchId As String

	Property GUIDReferredBy As String

  Property ReferredByType As String
  Property ReferredBy As String

  ''' <summary>
  ''' Each phone slot has a number, a Desc, an Integer Type code and a TypeDesc text, all stored as
  ''' separate members.
  ''' </summary>
  Property PhoneType As Integer
  Property PhoneTypeDesc As String
  Property Phone2 As String
  Property Phone2Desc As String
  Property Phone2Type As Integer
  Property Phone2TypeDesc As String
  Property Phone3 As String
  Property Phone3Desc As String
  Property Phone3Type As Integer
  Property Phone3TypeDesc As String
  Property Phone4 As String
  Property Phone4Desc As String
  Property Phone4Type As Integer
  Property Phone4TypeDesc As String

  Property GUIDSalesperson As String
  Property SalespersonId As String

  Property GUIDTaxCode As String
  Property TaxCode As String

  Property GUIDCustomerType As String
  Property CustomerType As String

  Property GUIDTerms As String
  Property TermsCode As String

  Property SellerId As String

  Property ARAcntId As String

  Property GUIDTemplate As String
  Property TemplateID As String

  Property WebCustomerID As String
  ''' <summary>
  ''' This Boolean is distinct from the OverdueInvoices Object pair declared earlier.
  ''' </summary>
  Property IgnoreOverdueInvoices As Boolean

End Interface
