' Declares the COM contract through which callers read and edit one sales order: header, payment,
' shipping and address fields, derived totals, and operations such as pricing, validation,
' scheduling and update. The interface is IUnknown-based, so the order of the members below fixes
' each one's vtable slot. Compiled COM clients break if members are reordered, inserted before
' others or removed, which means new members go after the last one. Many values typed Object,
' which COM clients see as a VARIANT, are read through a read-only property and written through a
' separate Set method. Line items are reached through SalesOrderDetails and
' CreateSalesOrderDetail.
Imports System.Runtime.InteropServices

''' <summary>
''' ComVisible exposes the interface to COM, and the Guid is its IID; changing the Guid makes COM
''' clients treat it as a different interface.
''' </summary>
<ComVisible(True)>
<Guid("733C0E20-7161-49B9-B05C-3EC7816E0346")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<CLSCompliant(False)>
Public Interface ISalesOrder
    ''' <summary>
    ''' MarshalAs Currency sends the Decimal as the COM CURRENCY type, an 8-byte integer scaled by
    ''' 10,000, so only four decimal places cross the boundary; for example 12.34567 arrives as
    ''' 12.3457. The same holds for every Currency-marshaled member below.
    ''' </summary>
    Property AmtPaid As <MarshalAs(UnmanagedType.Currency)> Decimal
    Function ApplyShippingCharges() As ISalesOrderDetail
    ''' <summary>
    ''' A COM caller that omits Increment gets True, the default recorded in the type library;
    ''' GetNextOrderNumber takes the same optional flag.
    ''' </summary>
    Sub AssignNextOrderNumber(Optional Increment As Boolean = True)
    Property BranchID As String
    Property Carrier As String
    Property CarrierService As String
    Property CheckNumber As String
    Property ClassID As String
    Property Comment As String
    Property ContactEMailAddress As String
    Property ContactFax As String
    Property ContactName As String
    Property ContactPhoneNumber As String
    Property ContractID As String
    ''' <summary>
    ''' Omitted optional arguments default to "Main" for LocationID and to empty strings for the two
    ''' other IDs.
    ''' </summary>
    Function CreateCustomer(CustomerID As String, Optional LocationID As String = "Main", Optional WebCustomerID As String = "", Optional SyncAsCustomerID As String = "") As ICustomer
    Function CreateSalesOrderDetail() As ISalesOrderDetail
    ''' <summary>
    ''' A read-only getter paired with SetCreditApprovalDate: the value crosses COM as a VARIANT in
    ''' both directions, and the getter and setter take two separate vtable slots; the same pattern
    ''' repeats for the other Object-valued dates and amounts below.
    ''' </summary>
    ReadOnly Property CreditApprovalDate As Object
    Sub SetCreditApprovalDate(value As Object)
    Property CreditApprovedBy As String
    Property CreditCardAddress As String
    Property CreditCardExpirationDate As String
    Property CreditCardName As String
    Property CreditCardNumber As String
    Property CreditCardPostalCode As String
    Property CustomerFullName As String
    Property CustomerID As String
    Property CustomerPK As String
    ReadOnly Property CustomerTypePK As String
    Property DeliveredBy As String
    Property DeliveredTo As String
    ReadOnly Property DeliveryDate As Object
    Sub SetDeliveryDate(value As Object)
    Property DeliveryMiles As <MarshalAs(UnmanagedType.Currency)> Decimal
    Property DiscountAmount As <MarshalAs(UnmanagedType.Currency)> Decimal
    Property DiscountType As String
    ReadOnly Property DontShipAfterDate As Object
    Sub SetDontShipAfterDate(value As Object)
    ReadOnly Property DontShipBeforeDate As Object
    Sub SetDontShipBeforeDate(value As Object)
    Property EnteredBy As String
    ''' <summary>
    ''' The getter is typed Date rather than Object, so unlike the neighbouring dates it cannot
    ''' return an empty VARIANT, even though SetEntryDate takes an Object.
    ''' </summary>
    ReadOnly Property EntryDate As Date
    Sub SetEntryDate(value As Object)
    ReadOnly Property ExchangeRate As Object
    Sub SetExchangeRate(value As Object)
    Property FOB As String
    ReadOnly Property FreightTaxPercent As Object
    Sub SetFreightTaxPercent(value As Object)
    ''' <summary>
    ''' Statements is a caller-owned ArrayList passed as a reference, so the implementation can add
    ''' to the same list the caller holds; the lot interface declares the same method.
    ''' </summary>
    Sub GenerateUpdateStatements(Statements As ArrayList)
    Function GetNextOrderNumber(Optional Increment As Boolean = True) As String
    Property GUIDBranch As String
    Property GUIDClass As String
    Property GUIDCustomer As String
    Property GUIDCustomerType As String
    Property GUIDLocation As String
    ReadOnly Property GUIDOrder As String
    Property GUIDOrderWorkFlowStatus As String
    Property GUIDPaymentMethod As String
    Property GUIDRoute As String
    Property GUIDSalesperson As String
    Property GUIDTaxCategory As String
    Property GUIDTaxCode As String
    Property GUIDTemplate As String
    Property GUIDTerms As String
    Property HoldReleasedBy As String
    ReadOnly Property HoldReleasedDate As Object
    Sub SetHoldReleasedDate(value As Object)
    ReadOnly Property HoldStatus As Integer
    ReadOnly Property InDatabase As Boolean
    Property InvoiceDiscountPercent As <MarshalAs(UnmanagedType.Currency)> Decimal
    Property JobNumber As String
    Property ManualHold As Boolean
    ReadOnly Property MarkedAsDeleted As Boolean
    Property MarketingCode As String
    ReadOnly Property MethodOfPayment As Object
    Sub SetMethodOfPayment(value As Object)
    Property NextInvoiceNumber As String
    Property NextShipmentNumber As Integer
    Property OrderDate As Date
    Property OrderNumber As String
    Function ValidateOrderStatusChange(Value As String) As String
    Property OrderStatus As String
    ReadOnly Property StatusText As String
    Sub Schedule()
    Property OrderType As String
    Property OrderWorkFlowStatus As String
    Property OriginID As String
    Property OriginType As String
    Property PaymentMethod As String
    ReadOnly Property PendingShippingCharges As Object
    Sub SetPendingShippingCharges(value As Object)
    Property PONumber As String
    ReadOnly Property QuotedDaysToShip As Object
    Sub SetQuotedDaysToShip(value As Object)
    Property Reference As String
    Property Reference2 As String
    Sub Reprice()
    ReadOnly Property RequestedShipDate As Object
    Sub SetRequestedShipDate(value As Object)
    Property SalespersonID As String
    Property SalespersonPK As String
    Property SalesTax As <MarshalAs(UnmanagedType.Currency)> Decimal
    ReadOnly Property SchedDiscountAmount As <MarshalAs(UnmanagedType.Currency)> Decimal
    ReadOnly Property SchedSalesTax As <MarshalAs(UnmanagedType.Currency)> Decimal
    Property SchedShippingCharge As <MarshalAs(UnmanagedType.Currency)> Decimal
    ReadOnly Property SchedSubTotal As <MarshalAs(UnmanagedType.Currency)> Decimal
    ReadOnly Property SchedTermsDiscountAvailable As Object
    ReadOnly Property SchedTotalAmount As <MarshalAs(UnmanagedType.Currency)> Decimal
    Sub SetDefaults()
    ReadOnly Property ShipmentPromisedDate As Object
    Sub SetShipmentPromisedDate(value As Object)
    Property ShippingInstructions As String
    ReadOnly Property ShipToAddress As IAddressBase
    Property ShipToAddress1 As String
    Property ShipToAddress2 As String
    Property ShipToAddress3 As String
    Property ShipToAddress4 As String
    Property ShipToAttention As String
    Property ShipToCity As String
    Property ShipToCountry As String
    Property ShipToDescription As String
    Property ShipToID As String
    Property ShipToOverride As Boolean
    Property ShipToPK As String
    Property ShipToState As String
    Property ShipToZip As String
    Property ShipVia As String
    ReadOnly Property SoldToAddress As IAddressBase
    Property SoldToAddress1 As String
    Property SoldToAddress2 As String
    Property SoldToAddress3 As String
    Property SoldToAddress4 As String
    Property SoldToCity As String
    Property SoldToCountry As String
    Property SoldToName As String
    Property SoldToOverride As Boolean
    Property SoldToState As String
    Property SoldToZip As String
    Property SpecialInstructions As String
    ReadOnly Property StatusChangedBy As String
    ReadOnly Property StatusDate As Object
    Sub SetStatusDate(value As Object)
    ReadOnly Property StopNumber As Object
    Sub SetStopNumber(value As Object)
    Property SubTotal As <MarshalAs(UnmanagedType.Currency)> Decimal
    Property Taxable As Boolean
    Property TaxCategoryID As String
    Property TaxCategoryPK As String
    Property TaxCode As String
    Property TaxCodePK As String
    Property TaxIncluded As Boolean
    ReadOnly Property TaxPercent As Object
    Sub SetTaxPercent(value As Object)
    ReadOnly Property TaxPercentText As String
    Property TemplateID As String
    Property TermsCode As String
    Property TermsCodePK As String
    ReadOnly Property TermsDescription As String
    ReadOnly Property TotalAmount As <MarshalAs(UnmanagedType.Currency)> Decimal
    Property TrackingNumber As String
    ''' <summary>
    ''' Omitting AcceptChanges passes False.
    ''' </summary>
    Sub Update(Optional AcceptChanges As Boolean = False)
    ReadOnly Property UpdatedDate As Object
    Sub SetUpdatedDate(value As Object)
    Sub Validate()
    Property WebOrderNumber As String
    Property WorkFlowStatusChangedBy As String
    ReadOnly Property WorkFlowStatusDate As Object
    Sub SetWorkFlowStatusDate(value As Object)
    Property WebOrderID As String
    ''' <summary>
    ''' GUIDOrderDetails may be omitted, in which case Nothing is passed.
    ''' </summary>
    Sub SyncBridges(Optional GUIDOrderDetails As ArrayList = Nothing)
    Property ScheduledAmountsInvalidated As Boolean
    Property OrderedAmountsInvalidated As Boolean
    Property Session As ISession
    Property Log As IDataExchangeLog
    ''' <summary>
    ''' Omitting NoWebserviceCalls passes False.
    ''' </summary>
    Sub Recompute(Optional NoWebserviceCalls As Boolean = False)
    Sub SetSyncDirection(AdodbToAdoDotNet As Boolean, AdoDotNetToAdodb As Boolean)
    ''' <summary>
    ''' The result is marshaled as a bare IUnknown pointer, so a COM caller must QueryInterface for
    ''' whatever interface it needs.
    ''' </summary>
    Function FindDataRow(Bookmark As Object) As <MarshalAs(UnmanagedType.IUnknown)> Object
    Sub SubmitInvoice(InvoiceNumber As String, InvoiceDate As Date)
    ReadOnly Property SalesOrderDetails As ISalesOrderDetails
    Sub Renumber()
    Sub ResetPrices()
    Sub RefreshAddressesFromCustomerRecords()
    ReadOnly Property GUIDCurrency As String
    ReadOnly Property EDIStoreNumber As String
    ReadOnly Property GUIDPartner As String
    ReadOnly Property Exported940 As Boolean
    ReadOnly Property Exported940Date As Object
    Function GetEDIValue(Name As String) As String
    Function GetEDIAllowance(Name As String) As String
    ''' <summary>
    ''' CCAuthAmount has both a read-write property and SetCCAuthAmount, so it can be written
    ''' through either slot.
    ''' </summary>
    Property CCAuthAmount As Object
    Sub SetCCAuthAmount(Value As Object)
    Property CCAuthTime As Date
    Property CCAuthTransID As String
    Property CustomerType As String
    Property GUIDRelatedOrder As String
    Sub RecheckHoldStatus()
    ReadOnly Property HoldStatusSummary As String
    ReadOnly Property HoldStatusDescription As String
    ReadOnly Property CurrencyCode As String
    ReadOnly Property CustomerComment As String
    ReadOnly Property CustomerPopUpNotes As Boolean
    ReadOnly Property DataRow As Object
    ReadOnly Property RelatedOrderNumber As String
    Sub ClearExported940()
    ReadOnly Property PackageWeight As Object
    Sub SetPackageWeight(Value As Object)
    ReadOnly Property CustomerCurrency As ICurrencyType
    ReadOnly Property CustCCNumber As String
    ReadOnly Property CustDisplayCCNumber As String
    ReadOnly Property CustCCExpDate As String
    ReadOnly Property CustCCName As String
    ReadOnly Property CustCCAddress As String
    ReadOnly Property CustCCZIP As String
    Property InvoiceFormat As String
    ReadOnly Property NumberOfPackages As Object
    Sub SetNumberOfPackages(Value As Object)
    Sub CopyOrder(KeepPaymentInfo As Boolean, KeepCustomerInfo As Boolean, KeepLots As Boolean, ConvertToCredit As Boolean, NewOrderStatus As String)
    ReadOnly Property ShipToComment As String
    ReadOnly Property ShipToPopUpNotes As Boolean
    Sub AcceptChanges()
    Property RaisePropertyChangedEvents As Boolean
    Property LostBusinessCode As String
    Property LostBusinessComment As String
    ''' <summary>
    ''' The AmtPaid property setter takes a Currency-marshaled Decimal, while SetAmtPaid accepts an
    ''' Object.
    ''' </summary>
    Sub SetAmtPaid(Value As Object)
    Sub SetContactToDefault()
    ''' <summary>
    ''' Exposing an ADODB.Recordset makes the ADODB interop types part of this contract for every
    ''' implementer and caller.
    ''' </summary>
    ReadOnly Property ContactRS As ADODB.Recordset
    ReadOnly Property ContactPK As String
    Property PymtTypeId As String
    ReadOnly Property HasUninvoicedPicklist As Boolean
    Property RejectInvalidProductIDs As Boolean
    ReadOnly Property PaymentCategory As PayCategory
    ReadOnly Property ContactIsDefault As Boolean
    ReadOnly Property PickTicketPrinted As Boolean
    ReadOnly Property ShippingDocumentPrinted As Boolean
    ReadOnly Property OrderWorkFlowStatusDescription As String
    ''' <summary>
    ''' A parameterized property: COM sees a property getter with an optional Boolean argument that
    ''' defaults to False.
    ''' </summary>
    ReadOnly Property HasDetailLinesToPickPack(Optional IncludeSpecialOrder As Boolean = False) As Boolean
    ReadOnly Property HasWarehousesWithPickListsEnabled As Boolean
    ''' <summary>
    ''' This is the last vtable slot; members added to the interface go after it so that earlier
    ''' slots stay where compiled clients expect them.
    ''' </summary>
    ReadOnly Property HasInvoices As Boolean
End Interface
