' Declares, when COMInteropClasses is defined, the dispatch interface through which COM clients
' receive the UnhandledExceptionWasThrown callback.
#If COMInteropClasses
<Runtime.InteropServices.ComVisible(True)>
<Runtime.InteropServices.Guid("1152B5D9-B845-4288-84AC-3249B7E43187")>
<Runtime.InteropServices.InterfaceType(Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)>
Public Interface IComInteropEvents
    Sub UnhandledExceptionWasThrown(Ex As Exception)
End Interface
#End If
