' A COM contract for polling progress, where GetProgress writes a message and a percent into its
' ByRef arguments.
Imports System.Runtime.InteropServices

<ComVisible(True)>
<System.Runtime.InteropServices.Guid("E1620222-4F05-41E1-A68F-F6F43B7C9115")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IProgressReporter
    Sub GetProgress(ByRef Message As String, ByRef Percent As Integer)
End Interface
