''' <summary>
''' Describes one order workflow status record as read-only strings for COM callers: its GUID key, a
''' description, an abbreviation and the workflow status value.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)>
<System.Runtime.InteropServices.Guid("BE8F4E17-FA34-406A-BE10-7091D0634E5F")>
<System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)>
Public Interface ItbOrderWorkFlowStatus

    ReadOnly Property GUIDOrderWorkFlowStatus() As String

    ReadOnly Property Description() As String

    ReadOnly Property Abbreviation() As String

    ReadOnly Property WorkFlowStatus() As String

End Interface
