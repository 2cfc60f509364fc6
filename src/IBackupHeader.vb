''' <summary>
''' COM-visible interface with a fixed Guid and IUnknown layout that declares no members of its own.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)>
<System.Runtime.InteropServices.Guid("12921C87-34B3-4AA9-8B13-44394B59C783")>
<System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IBackupHeader
End Interface
