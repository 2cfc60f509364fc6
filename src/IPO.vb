Imports System.Runtime.InteropServices
Imports ADODB
''' <summary>
''' Exposes PO related functions
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("BC3CA126-EB07-4F19-93C0-E7786B634E77")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IPO
    ''' <summary> Checks balances of PO and PODetail
    ''' </summary>
    ''' <param name="rsPO"></param>
    ''' <param name="rsPODetail"></param>
    ''' <param name="BalMessage"></param>
    ''' <returns>
    ''' Returns whether the balances on the PO and all of its detail lines 
    ''' are equal to zero</returns>
    Function PO_CheckTotals(ByVal Session As ISession, ByRef rsPO As Recordset, ByRef rsPODetail As Recordset, ByRef BalMessage As String) As Boolean
    ''' <summary>
    ''' Takes only the PO GUID, unlike PO_CheckTotals, which works on recordsets held by the caller.
    ''' </summary>
    Sub RecalcPODetailTax(ByVal Session As ISession, ByVal GUIDPO As String)
End Interface
