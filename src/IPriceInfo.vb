Imports System.Runtime.InteropServices

''' <summary>
''' Returned results from call to PriceList.GetPrice() call, which resolves contracts and tracks the price variable into a single call
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("4B4DDBE2-BEB0-441D-A356-7A9196D0F3D2")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IPriceInfo
    ReadOnly Property PriceCode() As String
    ''' <summary>
    ''' Unit in which Price is expressed.
    ''' </summary>
    ReadOnly Property PriceUnit() As String

    ''' <summary>
    ''' If this price is contract-based, the unique key of the contract object.
    ''' </summary>
    ''' <value>String</value>
    ''' <remarks>String. Returns blank if not a contract.</remarks>
    ReadOnly Property ContractID() As String
    ''' <summary>
    ''' The quantity break which matches the given qty and weight
    ''' </summary>
    ReadOnly Property Qty() As Object
    ''' <summary>
    ''' Like Qty, these describe the matched quantity break and are Object, so either may be empty.
    ''' </summary>
    ReadOnly Property Weight() As Object
    ReadOnly Property Length() As Object
    ''' <summary>
    ''' Tells whether ListPrice, ListPriceType and ListUnit come from a list match.
    ''' </summary>
    ReadOnly Property ListFound() As Boolean

    ''' <remarks>Link to Parent:ListPriceType (PRICELIST:UNITCOST, 
    ''' MGMTCOST, MARKETCOST)</remarks>
    ReadOnly Property ListPrice() As Object
    ''' <summary>
    ''' Names the cost column ListPrice was taken from, per the ListPrice remark.
    ''' </summary>
    ReadOnly Property ListPriceType() As String
    ''' <summary>
    ''' Unit of ListPrice. This is a separate property from PriceUnit, so the two can differ.
    ''' </summary>
    ReadOnly Property ListUnit() As String

    ''' <summary>
    ''' The actual price of the given item or a list price, in the UNITOFMEASURE specified.
    ''' </summary>
    ReadOnly Property Price() As Object
    ''' <summary>
    ''' Object, so a price without an effective or expiry date can report no value.
    ''' </summary>
    ReadOnly Property Effective() As Object
    ReadOnly Property Expires() As Object
    ''' <summary>
    ''' Object, so it may be empty when no currency conversion applies.
    ''' </summary>
    ReadOnly Property ExchangeRate() As Object


End Interface
