Imports System.Runtime.InteropServices

''' <summary>
''' COM contract for one order line. The same IUnknown vtable rule applies: append new members
''' and keep the Guid fixed.
''' </summary>
<ComVisible(True)>
<Guid("8C0CDE8F-AAAC-47DD-9621-0776D5877641")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<CLSCompliant(False)>
Public Interface ISalesOrderDetail
    ''' <summary>
    ''' Numeric line values are VARIANT-typed with separate Set methods, so a caller can read
    ''' one without a fixed numeric type.
    ''' </summary>
    ReadOnly Property Amount As Object
    ''' <summary>
    ''' Member order fixes the vtable slot order for an IUnknown interface, so each Set method sits
    ''' at a fixed slot beside its getter, and moving one shifts every later slot for clients built
    ''' against the current layout.
    ''' </summary>
    Sub SetAmount(value As Object)
    ''' <summary>
    ''' A read/write property such as Completed takes two slots, a get and a put, whereas the
    ''' Object-typed values above take a read-only get plus a separate Set method.
    ''' </summary>
    Property Completed As Boolean
    ReadOnly Property ComponentLevel As Integer
    ReadOnly Property ComponentQuantity As Object
    Sub SetComponentQuantity(Value As Object)
    ''' <summary>
    ''' Both Create functions return interface pointers, so callers reach the new objects only
    ''' through the ISalesOrderDetail and ISalesOrderDetailLot contracts.
    ''' </summary>
    Function CreateSalesOrderDetail() As ISalesOrderDetail
    Function CreateSalesOrderDetailLot() As ISalesOrderDetailLot
    Function CanDelete() As String
    Sub Delete()
    Property Description As String
    Property Discountable As Boolean
    ReadOnly Property DisplayAmount As Object
    Sub SetDisplayAmount(value As Object)
    ReadOnly Property DisplayPrice As Object
    Sub SetDisplayPrice(value As Object)
    ''' <summary>
    ''' DisplayQtyBackordered has no Set method, unlike the display quantities beside it, so the
    ''' contract gives clients no way to write it.
    ''' </summary>
    ReadOnly Property DisplayQtyBackordered As Object
    ReadOnly Property DisplayQtyOrdered As Object
    Sub SetDisplayQtyOrdered(value As Object)
    ReadOnly Property DisplayQtyPicked As Object
    Sub SetDisplayQtyPicked(value As Object)
    ReadOnly Property DisplayQtyScheduled As Object
    Sub SetDisplayQtyScheduled(value As Object)
    Property DisplayUnit As String
    ''' <summary>
    ''' Only the unit factors and tax bases use Currency, which keeps four decimal places.
    ''' </summary>
    ReadOnly Property DisplayUnitFactor As <MarshalAs(UnmanagedType.Currency)> Decimal
    Property Freight As Boolean
    Property GUIDIssue As String
    ''' <summary>
    ''' GUIDOrder, GUIDOrderDetail and GUIDParentOrderDetail are read-only, so a client cannot
    ''' re-key a line or move it to another parent through this interface.
    ''' </summary>
    ReadOnly Property GUIDOrder As String
    ReadOnly Property GUIDOrderDetail As String
    ReadOnly Property GUIDParentOrderDetail As String
    Property GUIDProduct As String
    Property GUIDProductClass As String
    Property GUIDTaxCode As String
    Property GUIDWarehouse As String
    Property GUIDWHLocation As String
    ''' <summary>
    ''' InDatabase and MarkedAsDeleted (further down) are read-only, so a client can read a line's
    ''' storage and deletion state but cannot set them here.
    ''' </summary>
    ReadOnly Property InDatabase As Boolean
    Property InventoryControlType As String
    ReadOnly Property InvoiceDiscountAmount As Object
    Sub SetInvoiceDiscountAmount(value As Object)
    ReadOnly Property IsDiscreteUnit As Boolean
    ReadOnly Property Length As Object
    Sub SetLength(value As Object)
    ReadOnly Property LineDiscountPercent As Object
    Sub SetLineDiscountPercent(value As Object)
    ReadOnly Property LineNumber As Object
    Sub SetLineNumber(value As Object)
    ReadOnly Property LineTaxAmount As Object
    Sub SetLineTaxAmount(value As Object)
    ReadOnly Property LineTaxPrice As Object
    Sub SetLineTaxPrice(value As Object)
    Property LineType As String
    ReadOnly Property MarkedAsDeleted As Boolean
    Property Note As String
    ReadOnly Property Price As Object
    Sub SetPrice(Value As Object)
    ''' <summary>
    ''' Omitted PriceUnit and PriceCode arrive as empty strings, so implementations must treat
    ''' "" as not supplied.
    ''' </summary>
    Sub SetPricing(Value As Object, Optional PriceUnit As String = "", Optional PriceCode As String = "")
    Property PriceCode As String
    Property PriceUnit As String
    ReadOnly Property PriceUnitFactor As Object
    Sub SetPriceUnitFactor(value As Object)
    Property PriceUnitFactorType As String
    Property ProductClassID As String
    Property ProductID As String
    Property ProductTaxID As String
    ''' <summary>
    ''' QtyBackordered, like its display counterpart, has no Set method, while every other quantity
    ''' here is paired with one.
    ''' </summary>
    ReadOnly Property QtyBackordered As Object
    ReadOnly Property QtyInvoiced As Object
    Sub SetQtyInvoiced(value As Object)
    ReadOnly Property QtyOrdered As Object
    Sub SetQtyOrdered(value As Object)
    ReadOnly Property QtyPicked As Object
    Sub SetQtyPicked(value As Object)
    ReadOnly Property QtyScheduled As Object
    Sub SetQtyScheduled(value As Object)
    ReadOnly Property QtyShipped As Object
    Sub SetQtyShipped(value As Object)
    Property Reference As String
    Sub Reprice()
    Property SalesCategory As String
    ReadOnly Property SalesOrder As ISalesOrder
    ReadOnly Property SchedAmount As Object
    Sub SetSchedAmount(value As Object)
    ReadOnly Property SchedInvoiceDiscountAmount As Object
    Sub SetSchedInvoiceDiscountAmount(value As Object)
    ReadOnly Property SchedLineTaxAmount As Object
    Sub SetSchedLineTaxAmount(value As Object)
    ''' <summary>
    ''' A Currency value travels as a 64-bit integer scaled by 10000, so a basis of 1.5 crosses as
    ''' 15000, and a Decimal outside Currency's range cannot be marshaled.
    ''' </summary>
    ReadOnly Property SchedTaxBasis As <MarshalAs(UnmanagedType.Currency)> Decimal
    Property SpecialInstructions As String
    Property Specification As String
    ReadOnly Property SubLineNumber As Object
    Sub SetSubLineNumber(value As Object)
    Property Taxable As Boolean
    ReadOnly Property TaxBasis As <MarshalAs(UnmanagedType.Currency)> Decimal
    Property TaxCode As String
    Property ToBeBilled As Boolean
    ''' <summary>
    ''' Unit is read-only, while DisplayUnit above can be both read and written.
    ''' </summary>
    ReadOnly Property Unit As String
    Sub Validate()
    Property VariableLength As Boolean
    Property VariableWeight As Boolean
    Property WarehouseID As String
    ReadOnly Property Weight As Object
    Sub SetWeight(value As Object)
    ''' <summary>
    ''' DataRow and Bookmark are opaque VARIANTs. A Bookmark is what ISalesOrder.FindDataRow
    ''' accepts.
    ''' </summary>
    ReadOnly Property DataRow As Object
    ''' <summary>
    ''' Bookmark is what gets handed back to the owning order's FindDataRow, which the SalesOrder
    ''' property above reaches.
    ''' </summary>
    ReadOnly Property Bookmark As Object
    Sub ResetPrice()
    ReadOnly Property ProductPopup As Boolean
    ReadOnly Property ProductNote As String
    ReadOnly Property SalesOrderDetailLots As ISalesOrderDetailLots
    ReadOnly Property HasSubstitutions As Boolean
    ''' <summary>
    ''' RegNumber and TransactionNumber are VB Integer, which is 32 bits and marshals as a COM long.
    ''' </summary>
    ReadOnly Property RegNumber As Integer
    ReadOnly Property TransactionNumber As Integer
    ReadOnly Property AssemblyType As String
    ReadOnly Property GUIDPODetail As String
    ReadOnly Property GUIDPO As String
    Property GUIDSubstituteForProduct As String
    ReadOnly Property CostMethod As String
    ''' <summary>
    ''' Subcomponents reuse the line collection type. Each entry is itself a line whose Parent
    ''' refers back.
    ''' </summary>
    ReadOnly Property Subcomponents As ISalesOrderDetails
    ReadOnly Property MaintainInventoryType As Integer
    ReadOnly Property ProductPriceCategory As String
    ''' <summary>
    ''' Parent has the same type as the line itself, which lets a client walk from a Subcomponents
    ''' entry back up the tree.
    ''' </summary>
    ReadOnly Property Parent As ISalesOrderDetail
    ''' <summary>
    ''' SetProduct takes the product's GUID and ID in a single call, while GUIDProduct and ProductID
    ''' are also exposed as separate read/write properties.
    ''' </summary>
    Sub SetProduct(GUIDProduct As String, ProductID As String)
    ReadOnly Property Color As String
    ReadOnly Property Size As String
    ReadOnly Property IsOnUninvoicedPicklist As Boolean
    ''' <summary>
    ''' The lookup takes a lot or serial string and returns a single ISalesOrderDetailLot, the same
    ''' type that CreateSalesOrderDetailLot and the SalesOrderDetailLots collection deal in.
    ''' </summary>
    Function FindLotSerialForSameProduct(LotSerial As String) As ISalesOrderDetailLot
End Interface
