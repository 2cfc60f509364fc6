' Declares the indexed collection of lots for a detail line, with lookup by GUID or by lot serial
' text.
Imports System.Runtime.InteropServices

<ComVisible(True)>
<Guid("3940A205-409F-42E3-A306-ACF63C1FD56C")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<CLSCompliant(False)>
Public Interface ISalesOrderDetailLots
    ''' <summary>
    ''' DispId 0 marks Index as the default member, so callers can write Lots(i) without naming the
    ''' property.
    ''' </summary>
    <DispId(0)>
    Default ReadOnly Property Index(LotIndex As Integer) As ISalesOrderDetailLot
    ReadOnly Property Count As Integer
    Function FindByGUIDOrderDetailLot(GUIDOrderDetailLot As String) As ISalesOrderDetailLot
    Function FindLotSerial(LotSerial As String) As ISalesOrderDetailLot
End Interface
