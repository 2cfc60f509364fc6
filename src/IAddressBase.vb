''' <summary>
''' An address that ISalesOrder and IComInterop hand out; as an IReadonlyAddress it can be
''' passed to ICommon.Address_IsSimilar.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)>
<System.Runtime.InteropServices.Guid("759DCF28-C970-48C7-AA82-FA6BD699D5D4")>
<System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IAddressBase
    Inherits IReadonlyAddress
End Interface
