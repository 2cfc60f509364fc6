Imports System.Runtime.InteropServices

''' <summary>
''' Single-method callback contract, IUnknown-only, so callers bind it early.
''' </summary>
<ComVisible(True)>
<Guid("70A96521-F76A-4EA3-BDB3-E66DD15874DD")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface ISignalControl
    Sub Signal()
End Interface
