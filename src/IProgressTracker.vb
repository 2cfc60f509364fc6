' Same GetProgress shape as IProgressReporter, but under its own GUID, so COM treats them as
' distinct interfaces.
Imports System.Runtime.InteropServices

<ComVisible(True)>
<System.Runtime.InteropServices.Guid("FCB0D3F5-7CD4-4B4E-BBD7-1167A194AA36")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IProgressTracker
    Sub GetProgress(ByRef Message As String, ByRef Percent As Integer)
End Interface
