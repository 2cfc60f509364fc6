' Declares the COM contract for one lot or serial allocation on an order detail line: its
' quantity, location, product and lot references. Weight, Length and ExpirationDate are read as
' Object and written through Set methods. SalesOrderDetail leads back to the owning line. As on
' the order, the member order fixes the IUnknown vtable slots.
Imports System.Runtime.InteropServices

<ComVisible(True)>
<Guid("7FD71FC7-1FB8-4F5A-920D-C9E0980487D1")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<CLSCompliant(False)>
Public Interface ISalesOrderDetailLot
    Sub Delete()
    ReadOnly Property ExpirationDate As Object
    Sub SetExpirationDate(value As Object)
    Sub GenerateUpdateStatements(Statements As ArrayList)
    Property GUIDInvoiceDetail As String
    Property GUIDOrderDetail As String
    ReadOnly Property GUIDOrderDetailLot As String
    Property GUIDProduct As String
    Property GUIDWHLocation As String
    ReadOnly Property InDatabase As Boolean
    ReadOnly Property Length As Object
    Sub SetLength(value As Object)
    Property Location As String
    Property GUIDINVLotSerial As String
    Property LotNumber As String
    ReadOnly Property MarkedAsDeleted As Boolean
    Property Quantity As <MarshalAs(UnmanagedType.Currency)> Decimal
    ReadOnly Property QuantityAdjustment As <MarshalAs(UnmanagedType.Currency)> Decimal
    Property Reference As String
    Property Specification As String
    ReadOnly Property Weight As Object
    Sub SetWeight(value As Object)
    ReadOnly Property DataRow As Object
    ReadOnly Property SalesOrderDetail As ISalesOrderDetail
End Interface
