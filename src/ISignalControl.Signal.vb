Imports System.Runtime.InteropServices

''' <summary>
''' The rest of ISignalControl. Its Guid and InterfaceType are those of ISignalControl.vb, and
''' this part is compiled last, so Signal takes the slot after Suspend.
''' </summary>
<ComVisible(True)>
Partial Public Interface ISignalControl
    Sub Signal()
End Interface
