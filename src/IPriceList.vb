Imports System.Runtime.InteropServices
Imports ADODB
''' <summary>
''' Properties and methods exposed by the PriceList object.
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("3D70C845-2250-4EC1-8A04-A269F02BCEBE")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IPriceList

    ''' <summary>
    ''' Resulting Product recordset
    ''' </summary>
    ReadOnly Property rsProduct() As Recordset

    ''' <summary>
    ''' Resulting ProductWarehouse recordset
    ''' </summary>
    ReadOnly Property rsProductWarehouse() As Recordset

    ''' <summary>
    ''' Resulting ProductPrice recordset
    ''' </summary>
    ReadOnly Property rsProductPrice() As Recordset

    ''' <summary>
    ''' True  |  False depending on whether the result yielded a list price match.
    ''' </summary>
    ReadOnly Property ListFound() As Boolean

    ''' <summary>
    ''' Object, so it may be empty. Read it with ListFound, ListPriceType and ListUnit.
    ''' </summary>
    ReadOnly Property ListPrice() As Object

    ''' <summary>
    ''' UnitCost, Mgmt.Cost or MarketCost
    ''' </summary>
    ReadOnly Property ListPriceType() As String

    ''' <summary>
    ''' The Unit in which the above list price is expected OR given.
    ''' </summary>
    ReadOnly Property ListUnit() As String

    ''' <summary>
    ''' The UNITCOST from the PRODUCTPRICE table.
    ''' </summary>
    ReadOnly Property UnitCost() As Object

    ''' <summary>
    ''' Alternative cost figures beside UnitCost. Any of them may be chosen as the list price
    ''' through ListPriceType.
    ''' </summary>
    ReadOnly Property MgmtCost() As Object

    ReadOnly Property MarketCost() As Object


    ''' <summary>
    ''' Unit for UnitCost, MgmtCost and MarketCost. It is a separate property from ListUnit, so the
    ''' two may differ.
    ''' </summary>
    ReadOnly Property CostUnit() As String

    ''' <summary>
    ''' The value used to determine multi currency exchange rate.
    ''' </summary>
    ReadOnly Property ExchangeRate() As Object

End Interface
