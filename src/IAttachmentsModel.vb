''' <summary>
''' COM-visible IUnknown interface with a fixed Guid; it adds no members of its own to IUnknown.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)>
<System.Runtime.InteropServices.Guid("519BAE27-F57A-44D7-B469-BDC9150F8204")>
<System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IAttachmentsModel
End Interface
