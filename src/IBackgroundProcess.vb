' Declares a COM-exposed contract for a background operation that callers start, cancel, retry and
' poll for progress, completion and log rows.
Imports System.Runtime.InteropServices

''' <summary>
''' IUnknown-only means no IDispatch late binding, and COM clients depend on this fixed Guid and on
''' member order.
''' </summary>
<InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown), ComVisibleAttribute(True), Guid("8CC75166-388C-4B33-B8A1-CD10B37239BE")>
<CLSCompliant(False)>
Public Interface IBackgroundProcess
    ReadOnly Property Running As Boolean
    ReadOnly Property Canceled As Boolean
    Sub Cancel()
    ReadOnly Property LogRowCount As Integer
    ''' <summary>
    ''' Returns one log row's fields through ByRef parameters.
    ''' </summary>
    Sub GetLogRow(ByVal RowIndex As Integer, ByRef Time As Date, ByRef Line As String, ByRef Note As String, ByRef Type As Integer, ByRef Ex As System.Exception)
    ReadOnly Property ProgressMessage As String
    ReadOnly Property ProgressPercent As Integer
    ReadOnly Property Completed As Boolean
    Sub Retry()
    ReadOnly Property Questions As IQuestions
    ''' <summary>
    ''' RollbackOnWarnings defaults to False when omitted.
    ''' </summary>
    Sub StartPostInventoryTransaction(Session As ISession, RegNumber As Integer, Optional ByVal RollbackOnWarnings As Boolean = False)
End Interface
